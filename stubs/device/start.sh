#!/bin/bash
# Stand-in for the logger device (the Raspberry Pi box WaveCall talks to): starts the UDP command
# stand-in (device.exe, built by `dotnet build stubs/device`) and Debian's vsftpd serving its
# home/pi tree over FTP on 127.0.0.1:21, both in a temp folder; Ctrl+C or exit stops both.
# Usage (as root, vsftpd installed): bash stubs/device/start.sh [PORT]   (PORT: SETUP PORT, 5000)
set -e
here="$(cd "$(dirname "$0")" && pwd)"
port="${1:-5000}"
work="$(mktemp -d /tmp/wavecall-device.XXXXXX)"
chmod 755 "$work"
root="$work/root"
mkdir -p "$root/home/pi/usbdisk" "$root/home/pi/realtime" "$work/empty"
chown ftp "$root/home/pi/realtime"
cat > "$work/vsftpd.conf" <<EOF
listen=YES
listen_ipv6=NO
listen_address=127.0.0.1
listen_port=21
background=NO
anonymous_enable=YES
no_anon_password=YES
anon_root=$root
local_enable=NO
write_enable=YES
anon_upload_enable=NO
anon_mkdir_write_enable=NO
anon_other_write_enable=YES
secure_chroot_dir=$work/empty
seccomp_sandbox=NO
xferlog_enable=YES
vsftpd_log_file=$work/vsftpd.log
EOF
pids=()
stop() { for p in "${pids[@]}"; do kill "$p" 2>/dev/null || true; done; wait; rm -rf "$work"; }
trap stop EXIT
trap 'exit 0' INT TERM
/usr/sbin/vsftpd "$work/vsftpd.conf" &
pids+=($!)
echo "FTP: vsftpd on 127.0.0.1:21 serving $root (log $work/vsftpd.log)"
mono "$here/bin/Debug/net48/device.exe" "$root" "$port" &
pids+=($!)
wait -n

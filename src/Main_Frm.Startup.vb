' Startup and keyboard handling for the main window. On load it reads settings through INIControl,
' connects LanControl to the configured IP and port, loads further settings, scans the default
' directory and resizes the form. Ctrl shortcuts cancel loading, open the selected row's data,
' toggle sound and edit the histogram calibration, and ProcessCmdKey routes Ctrl keys pressed
' inside a grid to the same handler. Closing the form closes the LAN connection and ends the
' process.
Partial Public Class Main_Frm
    Inherits System.Windows.Forms.Form

    Public LanControl As New LAN_Module
    Friend MaxVelocity As New List(Of stMax_Velocity)
    Public Select_title As String = ""
    Public DefaultLocation As New Point
    Public RealTime_StartTime As New DateTime

    Public Sub New()
        InitializeComponent()
    End Sub
    '----------------------------------------------------------------------------------
    Private Sub Main_Frm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        LanControl.Close()
        ' LAN's parsing thread outlives Abort (On Error Resume Next), so End stops the process as Program Exit does.
        End
    End Sub
    ''' <summary>
    ''' Reads the default path into FilePath and calls SearchDir only when Dir reports that path as
    ''' an existing directory; otherwise the listing is left as it was.
    ''' </summary>
    Public Sub RefreshDir()
        Call INIControl.GetINI("MAIN", "DEFAULTPATH", FilePath)

        If Dir(FilePath, FileAttribute.Directory) <> "" Then
            SearchDir(FilePath)
        End If
    End Sub

    Private Sub Main_Frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim Flag As Boolean = True
        Dim entry As String
        If e.Control Then
            If e.KeyCode = Keys.M Then
            ElseIf e.KeyCode = Keys.C Then
                LoadCancel = True
            End If

            If e.KeyCode = Keys.D Then
                ' Rows with HISTOGRAM in column 3 are not opened here, nor is anything without a
                ' current row; column 12 holds the file passed to ReadFile.
                If dvList.CurrentRow IsNot Nothing AndAlso dvList.CurrentRow.Cells(3).Value <> "HISTOGRAM" Then
                    Me.Cursor = Cursors.WaitCursor
                    Call LoadData()
                    Call DPM_Open(ReadFile(dvList.CurrentRow.Cells(12).Value, True))
                    Me.Cursor = Cursors.Default
                End If
            End If
            If e.KeyCode = Keys.N Then
                ' Flag is always True, so the Xor inverts SoundEnable; the new value is saved at
                ' once.
                SoundEnable = SoundEnable Xor Flag
                INIControl.SetINI("SETUP", "SOUNDENABLE", SoundEnable)
                Call ResizeForm()
            End If
            If e.KeyCode = Keys.T Then
                ' The current calibration is the default text. Cancel, an empty or a non-numeric
                ' entry keeps the old value, but it is still written back below.
                entry = InputBox("Histogram Data", , HistoCalibration)
                If IsNumeric(entry) Then
                    HistoCalibration = Val(entry)
                End If
                INIControl.SetINI("SETUP", "HISTOCAL", HistoCalibration)
            End If
        End If
        ' This check sits outside the Ctrl block, so Alt+M opens the product editor without Ctrl.
        ' The = binds tighter than And, so this reads e.Alt And (KeyCode = M).
        If e.Alt And e.KeyCode = Keys.M Then
            EditProduct_Frm.Show()
        End If
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' Mono's DataGridView keeps keys from KeyPreview, so Ctrl keys in a grid come here.
        If TypeOf ActiveControl Is DataGridView AndAlso (keyData And Keys.Control) <> 0 Then
            ' Ctrl keys reach the KeyDown handler only through this path while a grid has focus.
            ' Returning True marks the key as handled, so the grid never sees Ctrl combinations,
            ' including ones that KeyDown ignores.
            Main_Frm_KeyDown(Me, New KeyEventArgs(keyData))
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub Main_Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Any failing step, such as creating the folder or connecting, is skipped and loading goes
        ' on with the next line.
        On Error Resume Next
        cmbDPM.SelectedIndex = 0

        If Dir("c:\wavecall", FileAttribute.Directory) = "" Then MkDir("c:\wavecall")

        ' The same four keys are read twice: into the text boxes for display and into
        ' SystemConfig, whose values drive the status text and the connection.
        Call INIControl.GetINI("SETUP", "IP", txtIP.Text)
        Call INIControl.GetINI("SETUP", "PORT", txtPort.Text)
        Call INIControl.GetINI("SETUP", "ID", txtID.Text)
        Call INIControl.GetINI("SETUP", "PASS", txtPass.Text)

        'System INI
        Call INIControl.GetINI("SETUP", "IP", SystemConfig.IP)
        Call INIControl.GetINI("SETUP", "PORT", SystemConfig.PORT)
        Call INIControl.GetINI("SETUP", "ID", SystemConfig.ID)
        Call INIControl.GetINI("SETUP", "PASS", SystemConfig.PASS)

        Call INIControl.GetINI("SETUP", "SOUNDENABLE", SoundEnable)
        Call INIControl.GetINI("LEVEL", "PRECISION", RoundPoint)
        Call INIControl.GetINI("SETUP", "HISTOCAL", HistoCalibration)
        ' A stored calibration of 0 is replaced with 1 in memory only; the file keeps the 0 until
        ' Ctrl+T writes it back.
        If HistoCalibration = 0 Then HistoCalibration = 1

        statusLAN.Text = SystemConfig.IP + ":" + SystemConfig.PORT
        LanControl.Connect(SystemConfig.IP, SystemConfig.PORT)

        LoadINI()
        RefreshDir()

        Call ResizeForm()

    End Sub
    Friend Sub LoadINI()

        Call INIControl.GetINI("SETUP", "PRODUCTNO", SystemConfig.ProductNO)
        Call INIControl.GetINI("SETUP", "CALIBRATE", SystemConfig.CalibrateDate)
        Call INIControl.GetINI("REALTIME", "INTERAVL", Realtime_Interval)
    End Sub
End Class

' A dialog that lists entries returned by GetList, starting at "usbdisk", and lets the user browse
' them by double-clicking. Items ending in ".txt" are downloaded with Download_FTP into the folder
' shown in lbPath, which is stored in the INI under SAVE/PATH. After downloads,
' Main_Frm.RefreshDir is called. Panel1 acts as a drag handle for moving the window.
Imports System.Windows.Forms

Public Class DataLogger_Frm
    ''' <summary>
    ''' Cursor position inside Panel1 at mouse-down. MouseMove subtracts it so the grabbed point
    ''' stays under the cursor.
    ''' </summary>
    Dim DefaultLocation As New Point
    Private Sub DataLogger_Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        INIControl.GetINI("SAVE", "PATH", lbPath.Text)
        Dim lstData As New List(Of String)
        ' If listing fails, the error is shown, the success message is skipped and the list
        ' stays as it was.
        Try
            lstData.AddRange(GetList("usbdisk"))
            System.Windows.Forms.Application.DoEvents()
            Debug.Print(lstData.Count)
            AddList(lstData)
            MsgBox("Connect Successful")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    End Sub

    ''' <summary>
    ''' Reloads the root listing like Load does, but without the Try, so a listing error is not
    ''' caught here.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim lstData As New List(Of String)
        lstData.AddRange(GetList("usbdisk"))
        Debug.Print(lstData.Count)
        AddList(lstData)
    End Sub
    ''' <summary>
    ''' Index 0 is always the "[ROOT]" placeholder, so real entries start at index 1. The
    ''' double-click handler relies on this.
    ''' </summary>
    Private Sub AddList(ByVal lstData As List(Of String))
        lstDir.Items.Clear()
        lstDir.Items.Add("[ROOT]")
        lstDir.Items.AddRange(lstData.ToArray)
    End Sub

    Private Sub lstDir_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstDir.DoubleClick
        If lstDir.SelectedIndex >= 0 Then
            Dim lstData As New List(Of String)
            Debug.Print(lstDir.SelectedIndex)
            ' Choosing the "[ROOT]" placeholder goes back to the "usbdisk" listing.
            If lstDir.SelectedIndex = 0 Then
                lstData.AddRange(GetList("usbdisk"))
            Else
                ' Entries ending in ".txt" are treated as files. Any other entry is passed to
                ' GetList as a folder to open.
                If lstDir.SelectedItem.ToString.EndsWith(".txt") Then
                    If MsgBox(lstDir.SelectedItem.ToString & "Starting DownLoad..", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ' The item is split on "/" into a remote folder and a file name. For
                        ' example, "logs/a.txt" gives "logs" and "a.txt".
                        Dim dt() As String = lstDir.SelectedItem.ToString.Split("/")
                        Download_FTP(dt(0), lbPath.Text, dt(1))
                        MsgBox("Completed..")
                        Main_Frm.RefreshDir()
                    End If
                    ' Leaves the current listing in place, because AddList is skipped.
                    Exit Sub
                Else
                    lstData.AddRange(GetList(lstDir.SelectedItem.ToString))
                End If
            End If
            Debug.Print(lstData.Count)
            AddList(lstData)
        End If
    End Sub

    Private Sub lstDir_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstDir.SelectedIndexChanged


    End Sub

    Private Sub btPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPath.Click
        Dim fd As New FolderBrowserDialog
        If fd.ShowDialog = Windows.Forms.DialogResult.OK Then
            lbPath.Text = fd.SelectedPath
            ' Saved so the next Load shows this folder again.
            INIControl.SetINI("SAVE", "PATH", lbPath.Text)
        End If

    End Sub

    Private Sub btClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btClose.Click
        Me.Close()
    End Sub

    Private Sub btDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDown.Click
        If lstDir.SelectedItems.Count > 0 Then
            ' Every selected item counts toward the bar, including skipped non-.txt items and
            ' "[ROOT]". With 3 items, Value goes 0, 1, 2 inside the loop and reaches 3 after the
            ' final increment.
            prgBar.Maximum = lstDir.SelectedItems.Count
            For fIdx As Integer = 0 To lstDir.SelectedItems.Count - 1
                Debug.Print(lstDir.SelectedItems.Item(fIdx).ToString)
                If lstDir.SelectedItems.Item(fIdx).ToString.EndsWith(".txt") Then
                    Dim dt() As String = lstDir.SelectedItems.Item(fIdx).ToString.Split("/")
                    Download_FTP(dt(0), lbPath.Text, dt(1))
                End If
                prgBar.Value = fIdx
                ' Lets the progress bar repaint between downloads.
                System.Windows.Forms.Application.DoEvents()
            Next
            prgBar.Value += 1
            MsgBox("Completed..")
            Main_Frm.RefreshDir()
        End If
    End Sub

    Private Sub Panel1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseDown
        DefaultLocation = e.Location
    End Sub

    Private Sub Panel1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Pressing at (10,5) in the panel and moving the cursor to screen (300,200) puts the
            ' form at (290,195).
            Me.Location = (Windows.Forms.Control.MousePosition - CType(DefaultLocation, Size))
        End If
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub
End Class

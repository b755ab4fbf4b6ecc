''' <summary>
''' The dialogs Main_Frm opens, with Main_Module.INIControl on a temporary settings file.
''' </summary>
<Collection("INIControl")>
Public Class DialogTests
    Implements IDisposable

    ''' <summary>
    ''' Keeps the program's shared settings object so that Dispose can put it back once the test has
    ''' run on its own file.
    ''' </summary>
    ReadOnly mainIni As IniFileClass = Main_Module.INIControl
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own file name. Dispose
    ''' deletes that name from the application base directory, so the name carries no folder.
    ''' </summary>
    ReadOnly iniName As String = "dlg-" & Guid.NewGuid().ToString("N") & ".ini"
    ReadOnly folder As String = NewTempFolder()

    Sub New()
        Main_Module.INIControl = New IniFileClass(iniName)
        ' The first test expects the main form's list to show a file written into this folder.
        Main_Module.INIControl.SetINI("MAIN", "DEFAULTPATH", folder)
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        Main_Module.INIControl = mainIni
        File.Delete(AppDomain.CurrentDomain.BaseDirectory & iniName)
    End Sub

    ''' <summary>
    ''' rData and FileName are set before Show, and the first test finds txtUser already filled
    ''' right after Show returns.
    ''' </summary>
    Function EditForm(fileName As String) As FileEdit_Frm
        Dim form As New FileEdit_Frm
        form.rData = EnDecord_Module.ReadFile(fileName, False)
        form.FileName = fileName
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Edits two site fields and presses OK. The event file must then hold the new values and keep
    ''' the untouched ones, and the main form's list must show the new location.
    ''' </summary>
    <Fact>
    Sub FileEditOkWritesChangedSiteInfoAndRelistsFolder()
        Dim fileName = WriteEvent(folder, "e.txt", MakeEvent("3"))
        Dim form = EditForm(fileName)
        Assert.Equal("USER-3", form.txtUser.Text)

        form.txtLocation.Text = "PIT-7"
        form.txtCompany.Text = "ACME"
        form.btOK.PerformClick()

        Dim head = EnDecord_Module.ReadFile(fileName, False)
        ' A value read back from the file is padded with spaces to nine characters, so "PIT-7"
        ' returns as "PIT-7    ", while the list cell on the main form shows it unpadded.
        Assert.Equal("PIT-7    ", head.parameter.location)
        Assert.Equal("ACME     ", head.parameter.company)
        Assert.Equal("PROJECT-1", head.parameter.project)
        Assert.Equal("USER-3   ", head.parameter.user)
        Assert.Equal("PIT-7", Global.WaveCall.My.MyProject.Forms.Main_Frm.dvList.Rows(0).Cells(9).Value)
    End Sub

    <Fact>
    Sub FileEditCancelLeavesFileAlone()
        Dim fileName = WriteEvent(folder, "e.txt", MakeEvent("3"))
        Dim before = File.ReadAllBytes(fileName)
        Dim form = EditForm(fileName)

        form.txtProject.Text = "OTHER"
        form.btCancel.PerformClick()

        ' Comparing every byte shows that Cancel wrote nothing, not even an unchanged copy.
        Assert.Equal(before, File.ReadAllBytes(fileName))
    End Sub

    <Fact>
    Sub RealTimeDownloadOkSavesInterval()
        ' The key name is used exactly as the form reads it, so the stored 30 must appear in the
        ' text box.
        Main_Module.INIControl.SetINI("REALTIME", "INTERAVL", "30")
        Dim form As New RealTimeDownload
        form.Show()
        Assert.Equal("30", form.txtInterval.Text)

        form.txtInterval.Text = "45"
        form.btOK.PerformClick()

        Assert.Equal("45", Main_Module.INIControl.toGetINI("REALTIME", "INTERAVL"))
        ' Realtime_Interval is a private instance field, so it is read by reflection from the
        ' default Main_Frm instance to show that OK also updated the running form.
        Dim interval = GetType(Main_Frm).GetField("Realtime_Interval", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Assert.Equal(45, interval.GetValue(Global.WaveCall.My.MyProject.Forms.Main_Frm))
    End Sub

    <Fact>
    Sub EditProductOkSavesSerialAndCalibrationDate()
        Dim form As New EditProduct_Frm
        form.Show()
        form.txtProduct.Text = "004321"
        form.txtCalibrate.Text = "20251105"
        form.btOK.PerformClick()

        Assert.Equal("004321", Main_Module.INIControl.toGetINI("SETUP", "PRODUCTNO"))
        ' The calibration date is checked in memory on SystemConfig, and the product number in the
        ' settings file.
        Assert.Equal("20251105", Main_Module.SystemConfig.CalibrateDate)
    End Sub

    <Fact>
    Sub SensorSetupOkSavesAccelerationParameters()
        Dim form As New EthernetSetup_Frm
        form.Show()
        form.optACC.Checked = True
        form.txtAccY.Text = "0.75"
        ' Button1 acts as the form's OK. Choosing acceleration must store ACC as True and SPEED as
        ' False.
        form.Button1.PerformClick()

        Assert.Equal("True", Main_Module.INIControl.toGetINI("SETUP", "ACC"))
        Assert.Equal("False", Main_Module.INIControl.toGetINI("SETUP", "SPEED"))
        Assert.Equal("0.75", Main_Module.INIControl.toGetINI("SETUP", "ACCY"))
    End Sub

End Class

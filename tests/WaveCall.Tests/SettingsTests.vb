''' <summary>
''' Checks that IniFileClass keeps settings as a plain INI file in the application base directory,
''' and that the level setup window writes its fields through Main_Module.INIControl and sets
''' Main_Module.RoundPoint. Each test uses its own randomly named file and restores any shared value
''' it replaced in a Finally block. The collection attribute keeps these tests from running
''' alongside MainFrmTests, which swaps the same shared object.
''' </summary>
<Collection("INIControl")>
Public Class SettingsTests

    <Fact>
    Sub SettingsRoundTripAsPlainIniFile()
        Dim name = "settings-" & Guid.NewGuid().ToString("N") & ".ini"
        Dim fileName = AppDomain.CurrentDomain.BaseDirectory & name
        Dim ini As New IniFileClass(name)
        Try
            ini.SetINI("SETUP", "IP", "127.0.0.1")
            ini.SetINI("LEVEL", "TRANS", "5")
            ' Section and key lookups ignore case: this write replaces the entry written above,
            ' and the file keeps the first spelling.
            ini.SetINI("setup", "ip", "10.0.0.1")
            ' An empty value is stored and read back as "0".
            ini.SetINI("SETUP", "PORT", "")
            Dim ip As Object = Nothing, missing As Object = Nothing
            ini.GetINI("Setup", "IP", ip)
            ' A missing key fills the ByRef argument with numeric 0.
            ini.GetINI("LEVEL", "VERT", missing)

            Assert.Equal("10.0.0.1", ip)
            Assert.Equal(0, missing)
            Assert.Equal("0", ini.toGetINI("SETUP", "PORT"))
            ' Sections appear in the order of their first write.
            Assert.Equal({"[SETUP]", "IP=10.0.0.1", "PORT=0", "[LEVEL]", "TRANS=5"}, File.ReadAllLines(fileName))
        Finally
            File.Delete(fileName)
        End Try
    End Sub

    <Fact>
    Sub LevelSetupOkSavesLevelsAndSetsRoundPoint()
        Dim name = "settings-" & Guid.NewGuid().ToString("N") & ".ini"
        ' Both shared values are saved because the form's OK button changes them.
        Dim mainIni = Main_Module.INIControl, mainRound = Main_Module.RoundPoint
        Main_Module.INIControl = New IniFileClass(name)
        Try
            Main_Module.INIControl.SetINI("LEVEL", "TRANS", "5")
            Main_Module.INIControl.SetINI("LEVEL", "PRECISION", "3")
            Dim form As New LevelSetup_Frm
            form.Show()
            Assert.Equal("5", form.txtTrans.Text)
            ' The combo index equals the stored PRECISION value.
            Assert.Equal(3, form.cmbPrecision.SelectedIndex)

            form.txtTrans.Text = "1.5"
            form.txtLong.Text = "2.5"
            form.txtVert.Text = "3.5"
            form.txtSound.Text = "110"
            form.cmbPrecision.SelectedIndex = 2
            form.btOK.PerformClick()

            Assert.Equal("1.5", Main_Module.INIControl.toGetINI("LEVEL", "TRANS"))
            Assert.Equal("2.5", Main_Module.INIControl.toGetINI("LEVEL", "LONG"))
            Assert.Equal("3.5", Main_Module.INIControl.toGetINI("LEVEL", "VERT"))
            Assert.Equal("110", Main_Module.INIControl.toGetINI("LEVEL", "SOUND"))
            Assert.Equal("2", Main_Module.INIControl.toGetINI("LEVEL", "PRECISION"))
            ' RoundPoint takes the newly chosen precision of 2.
            Assert.Equal(2, Main_Module.RoundPoint)
        Finally
            Main_Module.INIControl = mainIni
            Main_Module.RoundPoint = mainRound
            File.Delete(AppDomain.CurrentDomain.BaseDirectory & name)
        End Try
    End Sub

End Class

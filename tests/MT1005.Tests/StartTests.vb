Imports MT1005

''' <summary>
''' Checks the start-up header, the F1 write-back of settings, and the F3 clear.
''' </summary>
<Collection("MainForm")>
Public Class StartTests

    <Fact>
    Public Sub Start_ShowsStaffNameFromDatabase_AndF1WritesSettingsBack()
        Dim frm = StartMain()
        ' The settings file is saved here and written back in Finally, because F1 rewrites it.
        Dim strBefore As String = IO.File.ReadAllText(SettingsFile)
        Try
            Assert.Equal("鈴木 一郎", frm.CntHP.mcntHP_NAME(9))
            Assert.Equal("MT1005", frm.CntHP.mcntHP_NAME(0))
            Assert.True(frm.CntFP.mcntFPintF_FUNC(1))

            ' A changed staff level must reach the settings file when F1 ends the program.
            gintIni担当Level = 7
            PressKey(frm, 1)
            ' F1 ends the program, so the form is either disposed or hidden.
            Assert.True(frm.IsDisposed OrElse Not frm.Visible)
            Assert.Contains("<Xml担当Level>7</Xml担当Level>", IO.File.ReadAllText(SettingsFile))
        Finally
            IO.File.WriteAllText(SettingsFile, strBefore)
        End Try
    End Sub

    <Fact>
    Public Sub F3_ClearsTheScreen()
        Dim frm = StartMain()
        Try
            frm.txt顧客番号.Text = "1"
            frm.txtフリガナ.Text = "ﾔﾏ"
            PressKey(frm, 3)
            ' F3 resets the number box to 0 rather than leaving it empty.
            Assert.Equal("0", frm.txt顧客番号.Text)
            Assert.Equal("", frm.txtフリガナ.Text)
        Finally
            frm.Close()
        End Try
    End Sub
End Class

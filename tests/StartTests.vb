Imports C1_Config_3._10

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests

    ' A language button retitles Start and is saved; Confirm opens Form1 in that language
    ' and closes Start; the next Start shows the choice. Form1 reads the default Start instance.
    <Fact>
    Public Sub ChoosingDeutschSavesItAndOpensForm1InGerman()
        Dim start As Start = Global.C1_Config_3._10.My.MyProject.Forms.Start
        start.Show()
        start.RadioButton2.Checked = True

        Assert.Equal("Sprache Wählen", start.LBLlanguage.Text)
        Assert.Equal(2, start.LanguagePointer)
        Global.C1_Config_3._10.My.MySettings.Default.Reload()
        Assert.True(Global.C1_Config_3._10.My.MySettings.Default.Rdbt2)
        Assert.False(Global.C1_Config_3._10.My.MySettings.Default.Rdbt1)

        start.CMDlanguage.PerformClick()

        Dim main As Form1 = Application.OpenForms.OfType(Of Form1)().Single()
        Assert.Equal("Verbinden", main.CMDConnect.Text)
        Assert.Equal("Trennen", main.CMDdisconnect.Text)
        Assert.False(start.Visible)
        main.Dispose()

        Using nextStart As New Start
            nextStart.Show()
            Assert.True(nextStart.RadioButton2.Checked)
            Assert.Equal("Bestätigen und fortfahren", nextStart.CMDlanguage.Text)
            nextStart.RadioButton1.Checked = True
        End Using
    End Sub

End Class

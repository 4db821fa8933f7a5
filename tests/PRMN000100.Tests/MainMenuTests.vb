Imports PRMN000100.My

Public Class MainMenuTests

    <Theory>
    <InlineData("ja_JP.UTF-8", "温度式膨張弁 選択ソフト", "標準タイプ", "終　了")>
    <InlineData("en_US.UTF-8", "Thermostatic expansion valves Selection Software", "Standard Type", "End")>
    Public Sub Start_OpensTheMainMenuInTheLocaleLanguage(ByVal lang As String, ByVal title As String, ByVal standard As String, ByVal endCaption As String)
        Ui.Run(Sub()
                   ' LANG is set on the UI thread before the default Main_Menu instance is first
                   ' read, since the captions are expected to follow that variable.
                   Environment.SetEnvironmentVariable("LANG", lang)
                   Dim seen As String() = Nothing
                   Dim menu As Main_Menu = MyProject.Forms.Main_Menu
                   ' The captions are read in Shown and the form closed there, so the
                   ' application's run returns and the assertion runs after the message loop has
                   ' ended; seen stays Nothing if Shown never fires.
                   AddHandler menu.Shown, Sub()
                                              seen = {menu.MainMenuTitle.Text, menu.MenuBTN01.Text, menu.EndBTN.Text}
                                              menu.Close()
                                          End Sub
                   MyProject.Application.Run(New String() {})
                   Assert.Equal({title, standard, endCaption}, seen)
               End Sub)
    End Sub

    <Fact>
    Public Sub LanguageBox_RecaptionsTheMainMenu()
        Ui.Run(Sub()
                   Dim menu As Main_Menu = Ui.StartMainMenu("en_US.UTF-8")
                   ' No DoEvents comes between setting SelectedItem and the assertion, so the
                   ' recaption must happen inside the selection change itself.
                   menu.cmb_Language.SelectedItem = "Japanese"
                   Assert.Equal({"温度式膨張弁 選択ソフト", "標準タイプ", "終　了"}, {menu.MainMenuTitle.Text, menu.MenuBTN01.Text, menu.EndBTN.Text})
                   menu.cmb_Language.SelectedItem = "English"
                   Assert.Equal("Standard Type", menu.MenuBTN01.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub End_ClosesTheProgram()
        Ui.Run(Sub()
                   Environment.SetEnvironmentVariable("LANG", "en_US.UTF-8")
                   Dim menu As Main_Menu = MyProject.Forms.Main_Menu
                   ' End is clicked from Shown so the real run loop ends through it; afterwards
                   ' the form must be disposed and no form left open.
                   AddHandler menu.Shown, Sub() menu.EndBTN.PerformClick()
                   MyProject.Application.Run(New String() {})
                   Assert.True(menu.IsDisposed)
                   Assert.Empty(Application.OpenForms)
               End Sub)
    End Sub
End Class

' Main menu form that picks English or Japanese from the user's locale, applies captions through
' MainMenuCapSet, and opens SelectForm with the clicked product button's text.
Option Explicit On

Public Class Main_Menu
    ''' <summary>
    ''' フォームロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Main_Menu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' An LCID of 1041 selects Japanese, and any other locale falls back to English.
        If GetUserDefaultLCID() = 1041 Then
            cmb_Language.Text = "Japanese"
        Else
            cmb_Language.Text = "English"
        End If

        ' タイトル
        Label1.Text = logCap

        ' Captions are set here at load and again on every language selection change.
        MainMenuCapSet()
    End Sub
    Private Sub cmb_Language_Change() Handles cmb_Language.SelectedIndexChanged
        MainMenuCapSet()
    End Sub
    Private Sub MenuBTN01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuBTN01.Click

        intFlg = 0
        ProductType.Text = MenuBTN01.Text
        SelectForm.Show()
    End Sub

    Private Sub MenuBTN02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuBTN02.Click

        intFlg = 0
        ProductType.Text = MenuBTN02.Text
        ' Unlike the first button, this one also copies its text into SelectForm's own ProductType
        ' before showing it.
        SelectForm.ProductType.Text = MenuBTN02.Text
        SelectForm.Show()
    End Sub
    Private Sub EndBTN_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles EndBTN.Click
        Me.Close()
    End Sub

End Class

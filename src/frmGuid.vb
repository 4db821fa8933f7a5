''' <summary>
''' Fills the help window with a Japanese or English guide to the selection form, which opens it
''' from its Help menu through frmGuid.Show; the language is read from the main menu once, when the
''' form loads.
''' </summary>
Public Class frmGuid

    '''=========================================================================
    ''' <summary>フォームロード時処理</summary>
    '''=========================================================================
    Private Sub frmGuid_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only the exact text "Japanese" in the main menu's language box selects Japanese, as in
        ' frm_About.
        If Main_Menu.cmb_Language.Text = "Japanese" Then
            Me.Text = "使い方"
            ' The steps are one string: vbCrLf ends each line, and a doubled vbCrLf leaves a blank
            ' line between the numbered steps.
            Me.lbGuide.Text = "1. 冷媒を選び、凝縮温度、蒸発温度、サブクール、装置の冷却能力(kW または USRt)、圧力降下を入力します。" & vbCrLf & _
                "   Enter キーで次の項目へ移ります。" & vbCrLf & vbCrLf & _
                "2. 均圧方式と接続方式を選び、「選択」を押すと、条件に合う弁が選択結果に表示されます。" & vbCrLf & vbCrLf & _
                "3. ファイル: 条件の保存、開く、印刷(FAX 用紙)、閉じる。" & vbCrLf & _
                "   編集: 選択結果のコピー、入力の初期化。" & vbCrLf & _
                "   ヘルプ: 使い方、バージョン情報。"
        Else
            ' Any other text in the language box, an empty one included, gets the English guide.
            Me.Text = "User 's guide"
            Me.lbGuide.Text = "1. Choose the refrigerant and enter the condensing and evaporating temperatures, the subcooling, the system cooling capacity (kW or USRt) and the pressure drop." & vbCrLf & _
                "   The Enter key moves to the next field." & vbCrLf & vbCrLf & _
                "2. Choose the equalizer and connection types and press Select: the valves that meet the conditions appear in the selection result." & vbCrLf & vbCrLf & _
                "3. File: save and open the conditions, print the FAX sheet, close." & vbCrLf & _
                "   Edit: copy the selection result, put the inputs back to their starting values." & vbCrLf & _
                "   Help: this guide and the version."
        End If
    End Sub
End Class

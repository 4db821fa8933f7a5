''' <summary>
''' Fills the About dialog's labels on load, with description and disclaimer text in Japanese or
''' English chosen from the main menu's language setting, the title from the running executable's
''' file version info, and a version string from the application info.
''' </summary>
Public Class frm_About

    '''=========================================================================
    ''' <summary>フォームロード時処理</summary>
    '''=========================================================================
    Private Sub frm_About_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim sVer As String = Nothing
        Dim sDisclaimer As String = Nothing
        Dim sDescription As String = Nothing
        Dim pi_Info As System.Diagnostics.FileVersionInfo

        sVer = "Version "
        pi_Info = System.Diagnostics.Process.GetCurrentProcess.MainModule.FileVersionInfo
        ' Only the exact text "Japanese" selects Japanese; any other value, including empty, falls
        ' through to English.
        If Main_Menu.cmb_Language.Text = "Japanese" Then
            sDescription = "この製品は弊社温度式膨張弁を選択する為のソフトウェアです。"
            sDisclaimer = "このソフトウェアの著作権は株式会社不二工機に帰属します｡このソフトウェアの全部または一部を無断で改変､複製､転載することを禁止します｡また､第三者への販売も禁止します｡"
        Else
            sDescription = "This program is software for selecting Thermostatic Expansion Valve."
            sDisclaimer = "All or parts of this software's content are the copyright of Veltaza Corporation. No part of this software may be reproduced in any form, or by any means including reprinting or corruption. Selling to a third party is also prohibited."
        End If

        ' Major, Minor and Revision are joined with a dot only after Major, so 1, 2, 3 shows as
        ' "Version 1.23".
        Me.lbVersion.Text = sVer & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & My.Application.Info.Version.Revision
        Me.lbTitle.Text = pi_Info.FileDescription
        Me.lbDescription.Text = sDescription
        Me.lbDisclaimer.Text = sDisclaimer
    End Sub
End Class

' Event handlers for the selection form. On load they set defaults and ranges by the first
' character of Main_Menu's product type, choose the UI language, import refrigerant and product
' data and run the Pc_SET, Pe_SET and Ld_SET setup. Edits to condensing temperature, evaporating
' temperature, subcooling, capacity and pressure drop keep each value in step with its UPDOWN text
' (ten times the value, or a hundred times for pressure drop) and then call Init_Set. Select, open
' and save work through CAPACITY_Calc's output in FpSpread2, whose cell (0, 0) holds the top
' result. Cmb_Re changes recalculate only once intFlg is 1, which the load handler sets last.
Option Strict Off
Option Explicit On
Imports PRMN000100.InitialDataValue
Imports System.Windows.Forms
Imports FarPoint.Win.Spread

Partial Public Class SelectForm
	Inherits System.Windows.Forms.Form

	Private Sub SelectForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' ProductType text must hold at least one character for Substring(0, 1); "S" or "標" takes
		' the first branch and any other character takes the second.
		If Main_Menu.ProductType.Text.Substring(0, 1) = "S" Or Main_Menu.ProductType.Text.Substring(0, 1) = "標" Then
			HeatR404A = "3.5"	'---R-404Aの仮想熱量 2010.03
			Fix_T = 38	'---電子膨張弁使用の判断用。通常使用はFix_T=64とする 2010.03
			Fix_Sc = 0	'---S区分の場合は電子弁無しに変更
			'---Before @Ver.410より弁サイズの切り替えを可能にする
			Cmb_Re.Enabled = True
		Else
			HeatR404A = "4.0"	'---R-404Aの仮想熱量 2010.03
			Fix_T = 32	'---電子膨張弁使用の判断用。通常使用はFix_T=64とする
			Fix_Sc = 4
			' The second branch writes starting Tc and Te to both the value box and its UPDOWN
			' text, which holds ten times the value: 32.0 gives "320" and -25.0 gives "-250".
			TXT_Tc.Value = "32.0"	'---L区分の時の初期凝縮温度を設定 2011.06.28
			TXT_Tc_UPDOWN.Text = "320"
			Slider_Tc.Value = 32
			TXT_Te.Value = "-25.0"
			TXT_Te_UPDOWN.Text = "-250"
			'---2009.01.26---蒸発温度範囲を変更。
			Slider_Tc.Minimum = SliderMinimum
			Slider_Tc.Maximum = SliderMaximum
			TXT_Tc.Minimum = -200
			' This later assignment replaces the SliderMinimum set just above, so Slider_Tc ends
			' with a minimum of -20 and a maximum of SliderMaximum.
			Slider_Tc.Minimum = 20 * -1
			TXT_Sc.Maximum = 700
			'---★　電子弁タイプのみの為、サイズ切替なしに変更(電子弁のみ存在する為) ■■■■■■■■
			Cmb_Re.Enabled = False
		End If

		'-----初期設定-----2004/4/26追加
		cmb_Language.Text = Main_Menu.cmb_Language.Text
		' The language is copied from the main menu, and any text other than "Japanese" gets the
		' English labels.
		If cmb_Language.Text = "Japanese" Then
			Japanese_Set()

		Else
			English_Set()
		End If

		Refresh()
		' Data files are read before the three setup calls, and intFlg is set to 1 only after all
		' of them.
		Refrigerant_Import() '新冷媒データファイルを読み込み
		Product_Import()	'------PRODUCTデータファイルを読み込み
		Pc_SET() 'System Evaporating Capacity Setting
		Pe_SET() 'Setting of Capacity
		Ld_SET() 'Unselect Btn N0.2 2004/4/26　追加
		LBL_Corp.Text = logCap
		intFlg = 1

	End Sub

	Private Sub cmb_Language_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Language.Click
		' Only the two listed texts relabel the form, but CAPACITY_Calc reruns for any text.
		Select Case cmb_Language.Text
			Case "Japanese" '                 '---Japanese Language
				Japanese_Set()

			Case "English" '          '---English
				English_Set()

		End Select
		CAPACITY_Calc() '---Add 2011.11.11
    End Sub

	Private Sub Cmb_Re_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_Re.TextChanged
		If intFlg = 1 Then
			' Recalculation also needs a non-empty first cell in FpSpread1, so nothing is rebuilt
			' before that sheet holds data.
			If FpSpread1.ActiveSheet.Cells(0, 0).Value <> "" Then
				Pc_SET() 'System Evaporating Capacity Setting
				Pe_SET() 'Setting of Capacity
				Ld_SET() 'Unselect Btn N0.2 2004/4/26　追加
				Init_Set() 'Set Initial Values
			End If
        End If

    End Sub

	Private Sub Slider_Tc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slider_Tc.ChangeUICues
		Dim c As Double

		c = Slider_Tc.Value
		'---スライダーの値を条件整理
		If c < SliderMinimum Or c > SliderMaximum Then
			' A slider value outside SliderMinimum to SliderMaximum is replaced by SliderMinimum
			' rather than by the nearer bound; this handler is wired to ChangeUICues, not to a
			' click.
			c = SliderMinimum
		End If
		'---スライダーの値を条件整理

		'---Display Change
		TXT_Tc.Value = c.ToString("##0.0")
		' The value is shown with one decimal and the UPDOWN text is ten times it; a slider at 35
		' gives "35.0" and "350".
		TXT_Tc_UPDOWN.Text = Val(TXT_Tc.Value) * 10 '2011.06.29　

		Init_Set()

	End Sub

	''' <summary>
	''' Unlike the ChangeUICues handler, scrolling writes the slider value with no range check.
	''' </summary>
	Private Sub Slider_Tc_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slider_Tc.Scroll
		'---Display Change
		TXT_Tc.Value = Slider_Tc.Value.ToString("##0.0")
		TXT_Tc_UPDOWN.Text = Val(TXT_Tc.Value) * 10 '2011.06.29　

		Init_Set()

	End Sub

	Private Sub TXT_Tc_ValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_Tc.ValueChanged
		Pc_SET() 'System Evaporating Capacity Setting
		Init_Set() 'Set Initial Values
    End Sub

	Private Sub TXT_Te_UPDOWN_TextChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_Te_UPDOWN.TextChanged
		If Main_Menu.ProductType.Text.Substring(0, 1) = "S" Or Main_Menu.ProductType.Text.Substring(0, 1) = "標" Then
			' The UPDOWN text is in tenths and is compared as a number. S and 標 types accept -700
			' to 100, others -600 to -250; "-123" becomes -12.3. Out-of-range text leaves TXT_Te
			' unchanged, but Init_Set still runs.
			If TXT_Te_UPDOWN.Text <= 100 And TXT_Te_UPDOWN.Text >= -700 Then
				TXT_Te.Value = (TXT_Te_UPDOWN.Text / 10).ToString("###0.0")
			End If
		Else
			If TXT_Te_UPDOWN.Text <= -250 And TXT_Te_UPDOWN.Text >= -600 Then
				TXT_Te.Value = (TXT_Te_UPDOWN.Text / 10).ToString("###0.0")
			End If
		End If
		Init_Set()

	End Sub

	Private Sub TXT_Te_ValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_Te.ValueChanged
		Pe_SET() 'Setting of Capacity
		Init_Set() 'Set Initial Values

	End Sub

	Private Sub Txt_Sc_UPDOWN_TextChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_Sc_UPDOWN.TextChanged
		If Main_Menu.ProductType.Text.Substring(0, 1) = "S" Or Main_Menu.ProductType.Text.Substring(0, 1) = "標" Then
			' S and 標 types accept -700 to 100 tenths, others -700 to 700. Val here turns
			' non-numeric text into 0, while the other branch divides the text directly.
			If TXT_Sc_UPDOWN.Text <= 100 And TXT_Sc_UPDOWN.Text >= -700 Then
				TXT_Sc.Text = Format(Val(TXT_Sc_UPDOWN.Text) / 10, "###0.0")	'0.25の時対応
			End If
		Else
			If TXT_Sc_UPDOWN.Text <= 700 And TXT_Sc_UPDOWN.Text >= -700 Then
				TXT_Sc.Text = (TXT_Sc_UPDOWN.Text / 10).ToString("###0.0")
			End If
		End If
		Init_Set()

    End Sub

	Private Sub TXT_Sc_ValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_Sc.ValueChanged
		If Main_Menu.ProductType.Text.Substring(0, 1) = "S" Or Main_Menu.ProductType.Text.Substring(0, 1) = "標" Then
			' Values over the limit (40 for S and 標 types, 70 for others) show a message, are
			' reset (to 20.0 or 70.0) and leave the handler before the liquid temperature is
			' recomputed.
			If Convert.ToDouble(TXT_Sc.Value) > 40 Then
				If cmb_Language.Text = "Japanese" Then
					MsgBox("入力した数値が範囲外です。( 0.0-10.0 )", MsgBoxStyle.Exclamation, "ｲﾝﾌｫｰﾒｼｮﾝ")
				Else
					MsgBox("The numerical value is outside the range.( 0.0-10.0 )", MsgBoxStyle.Exclamation, "information")
				End If
				TXT_Sc.Value = "20.0"
				Exit Sub
			End If
		Else
			If Convert.ToDouble(TXT_Sc.Value) > 70 Then
				If cmb_Language.Text = "Japanese" Then
					MsgBox("入力した数値が範囲外です。( 0.0-70.0 )", MsgBoxStyle.Exclamation, "ｲﾝﾌｫｰﾒｼｮﾝ")
				Else
					MsgBox("The numerical value is outside the range.( 0.0-70.0 )", MsgBoxStyle.Exclamation, "information")
				End If
				TXT_Sc.Value = "70.0"
				Exit Sub
			End If
		End If

		' The liquid temperature is Tc minus Sc, so 38.0 and 5.0 give "33.0". It is then copied
		' into TXT_Ld, whose TextChanged handler runs Ld_SET and Init_Set.
		LBL_Ld_T.Text = (Convert.ToDouble(TXT_Tc.Value) - Convert.ToDouble(TXT_Sc.Value)).ToString("###0.0")
		TXT_Ld.Text = LBL_Ld_T.Text
		Init_Set()

	End Sub

	Private Sub TXT_Sc_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_Sc.LostFocus
		Dim c As Integer = 0

		' Empty text becomes "0.0" with UPDOWN "0", and the handler returns before the rounding
		' and the final UPDOWN update.
		If TXT_Sc.Text = "" Then
			TXT_Sc.Text = "0.0"
			'---Add---Display 0 when it is empty 2011.06.28
			TXT_Sc_UPDOWN.Text = "0"
			Exit Sub
		Else
			' Rounds subcooling up to the next half degree using only the first digit after the
			' point. InStr is 1-based, so c is the 0-based index of that digit. "3.2" becomes
			' "3.5", "3.7" becomes "4.0", "3." becomes "3.0", and "3.0" and "3.5" stay as they
			' are. Text with no point, or with the point first, is left unchanged.
			If InStr(TXT_Sc.Text, ".") = 0 Or InStr(TXT_Sc.Text, ".") = 1 Then
			Else
				c = InStr(TXT_Sc.Text, ".")
				If Mid(TXT_Sc.Text, c + 1, 1) = "" Then
					TXT_Sc.Text = TXT_Sc.Text + "0"
				Else
					Select Case TXT_Sc.Text.Substring(c, 1)
						Case "1", "2", "3", "4"
							TXT_Sc.Text = TXT_Sc.Text.Substring(0, c) + "5"

						Case "6", "7", "8", "9"
							TXT_Sc.Text = CDbl(TXT_Sc.Text.Substring(0, c - 1)) + 1 & ".0"
					End Select
				End If
			End If
		End If
		' The UPDOWN text is ten times the rounded subcooling, so "3.5" gives "35.0".
		TXT_Sc_UPDOWN.Text = (TXT_Sc.Text * 10).ToString("##0.0")
    End Sub

	Private Sub TXT_Ld_TextChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_Ld.TextChanged
		Ld_SET() 'Unselect Btn N0.2 2004/4/26　追加
		Init_Set()
    End Sub

	''' <summary>
	''' When called, it shows the caption of CaOpt_0 if that option is checked, otherwise that of
	''' CaOpt_1, as the capacity unit. No Handles clause wires it in this file.
	''' </summary>
	Private Sub CaOpt_0_CheckedChanged()
		If CaOpt_0.Checked Then
			LBL_Ca_Ut.Text = CaOpt_0.Text
		Else
			LBL_Ca_Ut.Text = CaOpt_1.Text
		End If
	End Sub

	Private Sub TXT_Ca_Change(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_Ca.ValueChanged
		' Capacities above 1000 become 100, and negatives become 0.1; zero itself is kept. The
		' UPDOWN text is ten times the result, so 12.5 gives "125.0".
		If TXT_Ca.Text > 1000 Then
			TXT_Ca.Text = 100
		ElseIf TXT_Ca.Text < 0 Then
			TXT_Ca.Text = 0.1
		End If

		TXT_Ca_UPDOWN.Text = (TXT_Ca.Text * 10).ToString("###0.0")
		Init_Set()

	End Sub

	Private Sub TXT_Ca_GotForcus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_Ca.GotFocus
		' Selects from the start of the text for its length minus one.
		TXT_Ca.Select(0, Len(TXT_Ca.Value) - 1)
    End Sub

	Private Sub TXT_Ca_LostForcus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_Ca.LostFocus
		TXT_Ca.Text = TXT_Ca.Value.ToString("##0.0")

	End Sub

	Private Sub TXT_Pd_ValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_Pd.ValueChanged
		' Values above 1 or below 0 become 0. Next, the value times 100, formatted and compared as
		' a number, caps it at 0.25: 0.3 gives "30", which exceeds 25, so the value becomes 0.25
		' and the UPDOWN text becomes "25".
		If Convert.ToDouble(TXT_Pd.Value) > 1 Then
			TXT_Pd.Text = 0
		ElseIf Convert.ToDouble(TXT_Pd.Value) < 0 Then
			TXT_Pd.Text = 0
		End If
		If (Convert.ToDouble(TXT_Pd.Value) * 100).ToString("##0") > 25 Then
			TXT_Pd.Value = "0.25"
		End If

		TXT_Pd_UPDOWN.Text = (Convert.ToDouble(TXT_Pd.Value) * 100).ToString("##0")
		' DeltaP_Set runs before Init_Set.
		DeltaP_Set()
		Init_Set()
	End Sub

	Private Sub TXT_Pd_LostForcus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_Pd.LostFocus

		' Above 0.25 the warning appears only for S and 標 types, but focus returns to the box for
		' every type.
		If Val(TXT_Pd.Text) > 0.25 Then
			If Main_Menu.ProductType.Text.Substring(0, 1) = "S" Or Main_Menu.ProductType.Text.Substring(0, 1) = "標" Then
				If cmb_Language.Text = "Japanese" Then
					MsgBox("入力した数値が範囲外です。( 0.0-0.25 )", MsgBoxStyle.Exclamation, "ｲﾝﾌｫｰﾒｼｮﾝ")
				Else
					MsgBox("The numerical value is outside the range.( 0.0 - 0.25 )", MsgBoxStyle.Exclamation, "information")
				End If

			End If

			TXT_Pd.Focus()
			Exit Sub
		End If


	End Sub

	Private Sub cmb_Et_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Et.Click
		Init_Set() 'Set Initial Values
	End Sub

	Private Sub cmb_Ct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Ct.Click
		Init_Set() 'Set Initial Values
    End Sub

	Private Sub SelectBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectBTN.Click
		Dim Picture_Name As String = Nothing

		' An empty, zero or negative capacity blocks selection before any results are cleared.
		If Val(TXT_Ca.Text) <= 0 Then
			If cmb_Language.Text = "Japanese" Then
				MsgBox("冷却能力を入力してください。", MsgBoxStyle.Exclamation, "ｲﾝﾌｫｰﾒｼｮﾝ")
			Else
				MsgBox("Please input the System cooling capacity.", MsgBoxStyle.Exclamation, "information")
			End If
			TXT_Ca.Focus()
			Exit Sub
		End If

		' The picture resets to INIT.bmp before the results sheet is cleared and recomputed. An
		' empty top cell afterwards means no product matched, so NONE.bmp and a message are shown.
		ProductPicture("INIT.bmp") '　Product Shape Display

		FpSpread2.ActiveSheet.ClearRange(0, 0, FpSpread2.ActiveSheet.RowCount, FpSpread2.ActiveSheet.ColumnCount, False)
		CAPACITY_Calc()

		If FpSpread2.ActiveSheet.Cells(0, 0).Value = "" Then
			ProductPicture("NONE.bmp") '　Product Shape Display
			If cmb_Language.Text = "Japanese" Then
				MsgBox("条件に合う製品がございません。")
			Else
				MsgBox("Sorry, There is no product that satisfies the input condition.")
			End If
		Else
			' The first three characters of the top result name the bitmap for either equalizing
			' type, so a result starting "FSE" loads "FSE.bmp".
			Picture_Name = CStr(FpSpread2.ActiveSheet.Cells(0, 0).Value).Substring(0, 3)
			If cmb_Et.Text = "内部均圧" Or cmb_Et.Text = "Internal" Then
				ProductPicture(Picture_Name + ".bmp") '　Product Shape Display FSE,BSE共用
			Else
				ProductPicture(Picture_Name + ".bmp") '　Product Shape Display FSE,BSE共用
			End If

			' Only results starting with FSE set the info label; otherwise it keeps its previous
			' text.
			If CStr(FpSpread2.ActiveSheet.Cells(0, 0).Value).Substring(0, 3) Like "FSE*" Then
				If (cmb_Language.Text = "Japanese") Then '---Add Message   2011.06.29
					LBL_INFO.Text = LBL_Info_JP

				Else
					LBL_INFO.Text = LBL_Info_En

				End If
			End If
		End If

	End Sub

	Private Sub mOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mOpen.Click
		Dim splitData() As String
		Dim openDialog As New OpenFileDialog()
		Dim Picture_Name As String = Nothing
		Dim strLine As String = Nothing

		' The file extension follows the product type, so each type's dialog lists only its own
		' saved conditions.
		If Main_Menu.ProductType.Text.Substring(0, 1) = "S" Or Main_Menu.ProductType.Text.Substring(0, 1) = "標" Then
			openDialog.Filter = "(*.EXPS)|*.EXPS"
		Else
			openDialog.Filter = "(*.EXPL)|*.EXPL"

		End If

		With openDialog
			.InitialDirectory = My.Application.Info.DirectoryPath

			'---Input  save file name.
			If .ShowDialog = Windows.Forms.DialogResult.Cancel Then
				Exit Sub
			End If

		End With

		'---Read the selected file name.
		FileOpen(1, openDialog.FileName, OpenMode.Input)
		' Only the last line read is kept. It must have at least seven comma-separated fields,
		' which are unquoted and assigned in the same order that mSave_Click writes them.
		Do While Not EOF(1)
			strLine = LineInput(1)
		Loop
		FileClose(1)
		splitData = Split(strLine, ",")
		Cmb_Re.Text = splitData(0).Replace("""", "")
		TXT_Tc.Value = splitData(1).Replace("""", "")
		TXT_Tc_UPDOWN.Text = TXT_Tc.Value * 10  ' 2011.06.29　
		TXT_Te.Value = splitData(2).Replace("""", "")
		TXT_Te_UPDOWN.Text = TXT_Te.Value * 10
		TXT_Sc.Value = splitData(3).Replace("""", "")
		TXT_Sc_UPDOWN.Text = TXT_Sc.Value * 10
		TXT_Ca.Value = splitData(4).Replace("""", "")
		cmb_Et.Text = splitData(5).Replace("""", "")
		cmb_Ct.Text = splitData(6).Replace("""", "")

		FpSpread2.ActiveSheet.ClearRange(0, 0, FpSpread2.ActiveSheet.RowCount, FpSpread2.ActiveSheet.ColumnCount, False)

		CAPACITY_Calc() '選定計算
		' With internal equalizing, the picture name is the first three characters of the top
		' result; otherwise it is the first five. An empty result falls back to INIT.bmp.
		Picture_Name = FpSpread2.ActiveSheet.Cells(0, 0).Value
		If cmb_Et.Text = "内部均圧" Or cmb_Et.Text = "Internal" Then
			If Picture_Name <> "" Then
				Picture_Name = Picture_Name.Substring(0, 3) + ".bmp" '　Product Shape Display
			Else
				Picture_Name = "INIT.bmp" '　Product Shape Display
			End If
		Else
			If Picture_Name <> "" Then
				Picture_Name = Picture_Name.Substring(0, 5) + ".bmp" '　Product Shape Display
			Else
				Picture_Name = "INIT.bmp" '　Product Shape Display
			End If
		End If
		ProductPicture(Picture_Name) '　Product Shape Display

	End Sub

	Private Sub mSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mSave.Click
		Dim intFileNumber As Integer
		Dim saveDialog As New SaveFileDialog()

		' Saving needs a selection result in the first cell of FpSpread2.
		If FpSpread2.ActiveSheet.Cells(0, 0).Value = "" Then
			If cmb_Language.Text = "Japanese" Then
				MsgBox("選択結果がありません。", MsgBoxStyle.Exclamation, "ｲﾝﾌｫﾒｰｼｮﾝ")
			Else
				MsgBox("There is no selection result !", MsgBoxStyle.Exclamation, "information")
			End If
			Exit Sub
		End If

		If Main_Menu.ProductType.Text.Substring(0, 1) = "S" Or Main_Menu.ProductType.Text.Substring(0, 1) = "標" Then
			saveDialog.Filter = "(*.EXPS)|*.EXPS"
		Else
			saveDialog.Filter = "(*.EXPL)|*.EXPL"
		End If

		saveDialog.InitialDirectory = My.Application.Info.DirectoryPath

		'---Input  save file name.
		If saveDialog.ShowDialog = Windows.Forms.DialogResult.Cancel Then
			Exit Sub
		End If

		If saveDialog.FileName = "" Then
			Exit Sub
		End If

		'---Read free file name
		intFileNumber = FreeFile()

		FileOpen(intFileNumber, saveDialog.FileName, OpenMode.Output)
		' Write puts the seven fields on one comma-separated line with string values quoted, which
		' is why mOpen_Click strips the quote marks. Tc and Te are written from Value, and Sc and
		' Ca from Text.
		Write(intFileNumber, Cmb_Re.Text, TXT_Tc.Value, TXT_Te.Value, TXT_Sc.Text, TXT_Ca.Text, cmb_Et.Text, cmb_Ct.Text)
		FileClose(intFileNumber)


	End Sub

	Private Sub mPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mPrint.Click
		frmPrint.Show()
	End Sub

	Private Sub mEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mEnd.Click
		Me.Close()
	End Sub

	Private Sub mCopy_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mCopy.Click
		Dim strClip As String = Nothing

		' The whole results sheet is read as clip text and put on the clipboard only if that text
		' is non-empty.
		strClip = FpSpread2.ActiveSheet.GetClipValue(0, 0, FpSpread2.ActiveSheet.RowCount, FpSpread2.ActiveSheet.ColumnCount)
		If strClip <> vbNullString Then
			FpSpread2.ClipboardOptions = ClipboardOptions.AllHeaders
			System.Windows.Forms.Clipboard.SetText(strClip)
		End If
	End Sub

	Private Sub mClear_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mClear.Click
		' Clear resets Tc to 38.0 for every product type, along with zero Te, Sc and capacity and
		' their UPDOWN texts, then calls Init_Set.
		TXT_Tc.Value = "38.0"
		TXT_Tc_UPDOWN.Text = "380"
		TXT_Te.Value = "0.0"
		TXT_Te_UPDOWN.Text = "0"
		TXT_Sc.Value = "0.0"
		TXT_Sc_UPDOWN.Text = "0"
		TXT_Ca.Value = "0.0"
		TXT_Ca_UPDOWN.Text = "1"
		Init_Set() 'Set Initial Values

    End Sub

	Private Sub mUse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mUse.Click
		frmGuid.Show()
	End Sub

	Private Sub mVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mVersion.Click
		frm_About.Show()

	End Sub


End Class

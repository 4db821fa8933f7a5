' Handles a selection form's menu link, Enter-key navigation and picture loading, and fills
' pressure labels and row-position fields from lookups in FpSpread1's active sheet. Each lookup
' scans for the first row whose column 0 equals Cmb_Re.Text and whose column 1 equals a
' temperature, then reads the pressure columns. Pc_SET and Pe_SET both finish their first lookup
' by calling DeltaP_Set, which reads LBL_Pc_T and LBL_Pe_T together, so both labels must already
' hold numbers before either is run. The row fields (Tc_RowPos_*, Te_RowPos_*, Hc_RowPos_*,
' Ld_RowPos_*) are form state shared with other members, and they keep their previous values when
' no row matches.
Option Strict Off
Option Explicit On
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32

Partial Public Class SelectForm
    Inherits System.Windows.Forms.Form

    'Row_Pあらわす 唯一のキー

    '高段抽出用


    '*****************************************************************************************************************
    'URL            :   13.ウェブサイト （サブ資料　ＵＲＬリンク)
    'Rev.History    :   R0.00    2012/12/15
    '*****************************************************************************************************************
    Private Sub mWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mWeb.Click
        ' Only the exact text "Japanese" selects the Japanese page; any other language text,
        ' including empty, opens the English page.
        If cmb_Language.Text = "Japanese" Then
            '日本語版
            Dim sUrl As String = "http://www.valvemaker.example/ja/index.html"
            ' Process.Start on a web address hands it to the shell, so the user's default handler
            ' opens it.
            System.Diagnostics.Process.Start(sUrl)
        Else
            '英語版
            Dim sUrl As String = "http://www.valvemaker.example/en/index.html"
            System.Diagnostics.Process.Start(sUrl)
        End If
    End Sub

    '*****************************************************************************************************************
    'Form機能    :   Enter key    Click key 同等
    'Note           :   
    'Rev.History    :   2015/01/30
    '*****************************************************************************************************************
    Private Sub SelectForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' エンター以外なら終了
        If (e.KeyCode = Keys.Enter) AndAlso Not e.Control Then
            'EnterKeyを押したとき,Tabキーと同じ扱いにする
            Me.SelectNextControl(Me.ActiveControl, Not e.Shift, True, True, True)
        End If
    End Sub

    '*****************************************************************************************************************
    'Form機能    :   URLリンク　ブラウザーのパスを取得
    'Note           :   http:とhtml:ファイルはことなる
    'Rev.History    :   R0.00    2012/11/28  ｒW18040　第１SELECTEDにウェブリンクを作る
    '*****************************************************************************************************************
    Private Function GetBrowserPath() As Object
        ' Reads the default value of the http open command in HKEY_CLASSES_ROOT and returns just
        ' the executable path. It returns Nothing when the key or value is missing or blank, or
        ' when an opening quote has no closing quote.
        Dim key As String
        Dim ret As String
        key = "http\shell\open\command"

        ret = Nothing

        Dim regkey As RegistryKey = Registry.ClassesRoot.OpenSubKey(key)

        If regkey IsNot Nothing Then
            'キーが存在するとき

            'コマンドラインを取得する
            Dim command As String = CStr(regkey.GetValue(String.Empty))
            ' The key is closed as soon as the value is read; the parsing below works only on the
            ' copied string.
            regkey.Close()
            ' Under VB string comparison an empty string also equals Nothing, so an empty value
            ' returns here as well.
            If command = Nothing Then
                '値が取得できないときは null
                Return ret
            End If

            command = command.Trim()
            If command.Length = 0 Then
                'コマンドラインに何も書かれていないときは　null
                Return ret
            End If

            '先頭の文字が引用符のとき：ファイル名が引用符で囲まれている
            If command.Chars(0) = """"c Then
                Dim stop_pos As Integer = command.IndexOf(""""c, 1)
                If stop_pos <> -1 Then
                    ' For a value of "a b.exe" %1 (quoted), the closing quote is at index 8 and
                    ' Substring(1, 7) gives a b.exe without the quotes.
                    ret = command.Substring(1, stop_pos - 1)
                End If
            Else
                'ファイル名が引用符で囲まれていないとき最初の空白より前を返す（もしくは、全体を返す
                Dim pos As Integer = command.IndexOf(" "c)
                If pos <> -1 Then
                    ' For a value of x.exe %1, the text before the first space, x.exe, is
                    ' returned.
                    ret = command.Substring(0, pos)
                Else
                    ret = command
                End If
            End If
        End If
        Return ret
    End Function
    '*****************************************************************************************************************
    'Form機能    :   SHEET CLEAR
    'Note           :   
    'Rev.History    :   R0.00    2012/08/06
    '*****************************************************************************************************************
    Private Function Init_Set() As Object
        ' Clears every cell of FpSpread2's active sheet; passing dataOnly False removes formatting
        ' as well as values. The picture is then reset to the INIT.bmp resource.
        FpSpread2.ActiveSheet.ClearRange(0, 0, FpSpread2.ActiveSheet.RowCount, FpSpread2.ActiveSheet.ColumnCount, False)
        ProductPicture("INIT.bmp")
        Init_Set = 0
        Exit Function
    End Function
    '***********************************************************
    'Function       :   イメージ
    'Note           :   
    'Arguments      :   none   
    'Return Value   :   none
    'Rev.History    :   R0.00
    '*************************************************************************

    Private Function ProductPicture(ByVal strData As Object) As Object
        Dim FileSize As Integer
        Dim r As BinaryReader
        Dim ms As MemoryStream
        Dim tProgram As [Assembly]
        tProgram = [Assembly].GetExecutingAssembly()
        ' The resource name is the fixed prefix plus strData. If no such resource exists, sr is
        ' Nothing and reading its Length throws.
        Using sr As System.IO.Stream = tProgram.GetManifestResourceStream("PRMN000100." & strData)

            FileSize = CInt(sr.Length)
            r = New BinaryReader(sr)
            ms = New MemoryStream(FileSize)
            ' Copies the whole resource into a MemoryStream that is not disposed; Image.FromStream
            ' needs its stream to stay open for as long as the image is used.
            ms.Write(r.ReadBytes(FileSize), 0, FileSize)
            Picture1.Image = System.Drawing.Image.FromStream(ms)
        End Using

        ProductPicture = 0
        tProgram = Nothing
    End Function
    '*****************************************************************************************************************
    'Function名    :   Pc_SET
    'Function機能  :   Pc_SET
    'Note           :   
    'Rev.History    :   R0.00

    Private Function Pc_SET() As Object
        Dim iRowClm  As Integer

        ' First lookup: the row for TXT_Tc. Exit For keeps the first match, and its row is stored
        ' in Tc_RowPos_1.
        For iRowClm = 0 To FpSpread1.ActiveSheet.RowCount - 1

            If FpSpread1.ActiveSheet.Cells(iRowClm, 0).Value = Cmb_Re.Text Then
                If CDbl(FpSpread1.ActiveSheet.Cells(iRowClm, 1).Value) = Convert.ToDouble(TXT_Tc.Value) Then
                    ' Column 2 minus 0.101, shown to three decimals; for example, 1.943 becomes
                    ' "1.842".
                    LBL_Pc_T.Text = Format(CDbl(FpSpread1.ActiveSheet.Cells(iRowClm, 2).Value) - 0.101, "#0.000")
                    Tc_RowPos_1 = iRowClm  'Row_pの記録を重要
                    Exit For
                End If
            End If

        Next
        '*************凝縮過冷却温度
        LBL_Ld_T.Text = Format(Val(TXT_Tc.Value) - Val(TXT_Sc.Text), "##0.0")
        ' Tc minus Sc, for example 40 - 5 = "35.0", is copied into TXT_Ld, which Ld_SET later uses
        ' as its lookup key. Val turns non-numeric text into 0 here instead of throwing.
        TXT_Ld.Text = LBL_Ld_T.Text

        '*************** ΔP_Pc_Pc-Pe-Pd
        DeltaP_Set()
        '************************************** ΔP_Pc
        '***凝縮過冷却ありPc(Tc)
        For iRowClm = 0 To FpSpread1.ActiveSheet.RowCount - 1

            If FpSpread1.ActiveSheet.Cells(iRowClm, 0).Value = Cmb_Re.Text Then
                ' Second lookup: the row for the Fix_T value. Unlike LBL_Pc_T, Fix_Pc_T keeps
                ' column 2 without subtracting 0.101.
                If CDbl(FpSpread1.ActiveSheet.Cells(iRowClm, 1).Value) = Fix_T Then
                    Fix_Pc_T = Format(FpSpread1.ActiveSheet.Cells(iRowClm, 2).Value, "#0.000")
                    Tc_RowPos_2 = iRowClm 'Row_pの記録を重要
                    Exit For
                End If
            End If

        Next
        '***凝縮過冷却なしPc(Tc-Sc)
        For iRowClm = 0 To FpSpread1.ActiveSheet.RowCount - 1

            If FpSpread1.ActiveSheet.Cells(iRowClm, 0).Value = Cmb_Re.Text Then
                ' Third lookup: the row for Fix_T - Fix_Sc. Only the row position is recorded, not
                ' a pressure.
                If CDbl(FpSpread1.ActiveSheet.Cells(iRowClm, 1).Value) = (Fix_T - Fix_Sc) Then
                    Ld_RowPos_2 = iRowClm 'Row_pの記録を重要
                    Exit For
                End If
            End If

        Next
        Pc_SET = 0
        Exit Function
    End Function
    '*******************************************************************************
    'FORM名：
    'Function名    :   DeltaP_Set
    'Function機能  :   DeltaP
    'Note           :   
    'Rev.History    :   R0.00

    Private Function DeltaP_Set() As Object

        ' Computes Pc - Pe - Pd to three decimals; for example, 1.842 - 0.400 - 0.050 gives
        ' "1.392". CDbl throws if either label is empty or not numeric.
        LBL_Df_T.Text = Format(CDbl(LBL_Pc_T.Text) - CDbl(LBL_Pe_T.Text) - Convert.ToDouble(TXT_Pd.Value), "#0.000")

        DeltaP_Set = 0
        Exit Function

    End Function
    '*****************************************************************************************************************
    'Function名    :   Pe_SET
    'Function機能  :   Pe_SET
    'Note           :   
    'Rev.History    :   R0.00

    Private Function Pe_SET() As Object
        Dim dbTemp As Double
        Dim iRowClm As Integer

        For iRowClm = 0 To FpSpread1.ActiveSheet.RowCount - 1

            ' The row for TXT_Te supplies LBL_Pe_T. Both Te_RowPos fields start on this row;
            ' Te_RowPos_2 is replaced later if the rounded-temperature lookup finds a row.
            If FpSpread1.ActiveSheet.Cells(iRowClm, 0).Value = Cmb_Re.Text AndAlso FpSpread1.ActiveSheet.Cells(iRowClm, 1).Value = Convert.ToDouble(TXT_Te.Value) Then
                ' R22 and R134a take their pressure from column 2; every other Cmb_Re value takes
                ' it from column 3. The same 0.101 is subtracted in both cases.
                If Cmb_Re.Text = "R22" Or Cmb_Re.Text = "R134a" Then
                    LBL_Pe_T.Text = Format(CDbl(FpSpread1.ActiveSheet.Cells(iRowClm, 2).Value) - 0.101, "#0.000")
                Else
                    LBL_Pe_T.Text = Format(CDbl(FpSpread1.ActiveSheet.Cells(iRowClm, 3).Value) - 0.101, "#0.000")
                End If
                Te_RowPos_1 = iRowClm  'Row_pの記録を重要
                Te_RowPos_2 = iRowClm  'Row_pの記録を重要

                Exit For
            End If
        Next

        '***************ΔP_Pe_Pc-Pe-Pd
        DeltaP_Set()


        'TXT_tc =TXT_Tc+Sc
        Select Case Cmb_Re.Text
            ' Adds the Heat field for the selected Cmb_Re value to Te. For a value outside these
            ' eight, dbTemp keeps its default of 0, so the next lookup searches for a temperature
            ' of 0.
            Case "R22"
                dbTemp = Convert.ToDouble(TXT_Te.Value) + HeatR22
            Case "R134a"
                dbTemp = Convert.ToDouble(TXT_Te.Value) + HeatR134a
            Case "R404A"
                dbTemp = Convert.ToDouble(TXT_Te.Value) + HeatR404A
            Case "R407C"
                dbTemp = Convert.ToDouble(TXT_Te.Value) + HeatR407C
            Case "R410A"
                dbTemp = Convert.ToDouble(TXT_Te.Value) + HeatR410A
            Case "R448A"
                dbTemp = Convert.ToDouble(TXT_Te.Value) + HeatR448A
            Case "R449A"
                dbTemp = Convert.ToDouble(TXT_Te.Value) + HeatR449A
            Case "R407H"
                dbTemp = Convert.ToDouble(TXT_Te.Value) + HeatR407H

        End Select

        For iRowClm = 0 To FpSpread1.ActiveSheet.RowCount - 1

            If FpSpread1.ActiveSheet.Cells(iRowClm, 0).Value = Cmb_Re.Text AndAlso CDbl(FpSpread1.ActiveSheet.Cells(iRowClm, 1).Value) = dbTemp Then
                Hc_RowPos_1 = iRowClm  'Row_pの記録を重要
                Exit For
            End If
        Next
        dbTemp = Convert.ToDouble(TXT_Te.Value)
        ' Rounds Te down to a step of 5, capped at 10 at the top: 12 gives 10, 3 gives 0, -12.3
        ' gives -15, and -60 stays -60. Anything below -60 becomes 99.
        If (dbTemp >= 10) Then
            dbTemp = 10
        ElseIf (dbTemp < 10) And (dbTemp >= 5) Then
            dbTemp = 5
        ElseIf (dbTemp < 5) And (dbTemp >= 0) Then
            dbTemp = 0
        ElseIf (dbTemp < 0) And (dbTemp >= -5) Then
            dbTemp = -5
        ElseIf (dbTemp < -5) And (dbTemp >= -10) Then
            dbTemp = -10
        ElseIf (dbTemp < -10) And (dbTemp >= -15) Then
            dbTemp = -15
        ElseIf (dbTemp < -15) And (dbTemp >= -20) Then
            dbTemp = -20
        ElseIf (dbTemp < -20) And (dbTemp >= -25) Then
            dbTemp = -25
        ElseIf (dbTemp < -25) And (dbTemp >= -30) Then
            dbTemp = -30
        ElseIf (dbTemp < -30) And (dbTemp >= -35) Then
            dbTemp = -35
        ElseIf (dbTemp < -35) And (dbTemp >= -40) Then
            dbTemp = -40
        ElseIf (dbTemp < -40) And (dbTemp >= -45) Then
            dbTemp = -45
        ElseIf (dbTemp < -45) And (dbTemp >= -50) Then
            dbTemp = -50
        ElseIf (dbTemp < -50) And (dbTemp >= -55) Then
            dbTemp = -55
        ElseIf (dbTemp < -55) And (dbTemp >= -60) Then
            dbTemp = -60
        Else
            dbTemp = 99
        End If
        For iRowClm = 0 To FpSpread1.ActiveSheet.RowCount - 1
            If FpSpread1.ActiveSheet.Cells(iRowClm, 0).Value = Cmb_Re.Text AndAlso CDbl(FpSpread1.ActiveSheet.Cells(iRowClm, 1).Value) = dbTemp Then
                If Cmb_Re.Text = "R22" Or Cmb_Re.Text = "R134a" Then
                    ' Fix_Pe_T takes the unadjusted column 2 or 3 pressure of the rounded
                    ' temperature's row, with the same column rule as above.
                    Fix_Pe_T = Format(FpSpread1.ActiveSheet.Cells(iRowClm, 2).Value, "#0.000")
                Else
                    Fix_Pe_T = Format(FpSpread1.ActiveSheet.Cells(iRowClm, 3).Value, "#0.000")
                End If
                Te_RowPos_2 = iRowClm  'Row_pの記録を重要
                Exit For
            End If
        Next
        Select Case Cmb_Re.Text
            Case "R22"
                ' Adds the same per-type Heat offset to the rounded temperature. For an unlisted
                ' Cmb_Re value, dbTemp keeps the rounded value.
                dbTemp = dbTemp + HeatR22
            Case "R134a"
                dbTemp = dbTemp + HeatR134a
            Case "R404A"
                dbTemp = dbTemp + HeatR404A
            Case "R407C"
                dbTemp = dbTemp + HeatR407C
            Case "R410A"
                dbTemp = dbTemp + HeatR410A
            Case "R448A"
                dbTemp = dbTemp + HeatR448A
            Case "R449A"
                dbTemp = dbTemp + HeatR449A
            Case "R407H"
                dbTemp = dbTemp + HeatR407H
        End Select
        For iRowClm = 0 To FpSpread1.ActiveSheet.RowCount - 1

            ' The row for the rounded temperature plus the offset is stored in Hc_RowPos_2.
            If FpSpread1.ActiveSheet.Cells(iRowClm, 0).Value = Cmb_Re.Text AndAlso CDbl(FpSpread1.ActiveSheet.Cells(iRowClm, 1).Value) = dbTemp Then
                Hc_RowPos_2 = iRowClm 'Row_pの記録を重要
                Exit For
            End If
        Next
        Pe_SET = 0
        Exit Function

    End Function
    '*****************************************************************************************************************
    'Function名    :   Ld(tc)_SET
    'Function機能  :   
    'Note           :   
    'Rev.History    :   R0.00
    '*****************************************************************************************************************
    Private Function Ld_SET() As Object
        Dim iRowClm As Integer

        'Fix_Ldの値を持つ列のRowをさがす
        For iRowClm = 0 To FpSpread1.ActiveSheet.RowCount - 1
            '********* Row_pの記録を重要
            If FpSpread1.ActiveSheet.Cells(iRowClm, 0).Value = Cmb_Re.Text AndAlso CDbl(FpSpread1.ActiveSheet.Cells(iRowClm, 1).Value) = CDbl(TXT_Ld.Text) Then
                Ld_RowPos_1 = iRowClm
                Exit For
            End If
        Next
        LBL_Ld_T.Text = Format(Convert.ToDouble(TXT_Tc.Value) - Convert.ToDouble(TXT_Sc.Value), "##0.0")
        Ld_SET = 0
        Exit Function
    End Function
End Class

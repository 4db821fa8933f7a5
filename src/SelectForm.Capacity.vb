' Reads two sets of temperature rows from FpSpread1 and derives values for each set, then scans
' every row of FpSpread3 as a candidate and lists those whose scaled capacity falls near the
' requested cooling capacity. Each candidate must pass filters on refrigerant, equalization type,
' product type and connection type before its capacity is computed. The capacity is taken from a
' temperature-band column and scaled by the ratio of the two sets' factors. Kept candidates are
' stored in SortDataList as pipe-delimited strings, then split back out into FpSpread2 one column
' each, with Piping_SET turning size codes into display labels.
Option Strict Off
Option Explicit On
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType


Partial Public Class SelectForm
    Inherits System.Windows.Forms.Form

    '20150119 冷凍機能力計算      ｺﾝﾄﾞｾﾝｻ流量制御弁mod start--->
    '20150119 冷凍機能力計算      ｺﾝﾄﾞｾﾝｻ流量制御弁mod end<---

    '20151225 廃熱回収ﾕﾆｯﾄ追加 start-->
    '20151225 廃熱回収ﾕﾆｯﾄ追加 start<--


    Private Function CAPACITY_Calc()

        Dim Cool_Cap As Double
        Dim Chk_Cap10 As Double
        Dim Chk_Cap11 As Double
        Dim Rating As Double
        Dim Rating_KK As Double
        Dim qrh As Double
        Dim qwh As Double
        Dim ProductTypeChk As String
        Dim Cap_Min As Double
        Dim Cap_Max As Double
        Dim pi0 As Double
        Dim Pipe As String
        Dim RefName As String
        Dim PipeType As String
        Dim PipeSize As String
        Dim PipeSizeSub As String
        Dim PipeStr As String
        Dim PipeArray As Object
        Dim Cool_Cap1 As Double
        Dim RowPos As Double
        Dim RowPos_KK As Double
        Dim wji As Integer
        Dim wjk As Integer
        Dim wjl As Integer
        Dim ArgumentCnt As Integer
        Dim qrh1 As Double
        Dim pi1 As Double
        Dim Chk_NP As Double
        Dim Chk_Index As Double
        Dim Chk_Index_KK As Double
        Dim Af As Double

        ' Only rows 1 to 4 and indices 0 to 8 are ever written, and row 0 and index 9 stay zero.
        ' Each row holds one sheet row's columns 1 to 9 shifted down by one, so sheet column 7
        ' lands at index 6.
        Dim nendoCallArray(4, 9) As Double


        Dim ConvertArray As Object
        Dim K_Value1 As Double
        Dim K_Value2 As Double

        Dim Pi_Value As Double
        Dim Rad_Per_Deg As Double
        Dim Te_Column As Integer
        Dim deg_AH As Double


        Te_Column = 0

        ' An empty or zero capacity leaves before the list is cleared, so the grid keeps its
        ' previous results.
        If Val(TXT_Ca.Text) = 0 Then '冷却能力=空の場合
            Exit Function
        End If
        '冷却能力kW値
        If CaOpt_0.Checked = True Then
            ' Option Strict Off lets the text convert to Double implicitly, in both this branch
            ' and the one below.
            Cool_Cap = (TXT_Ca.Text)
        Else
            ' Any other unit choice is treated as tons and converted to kW by 3.516; for example,
            ' entering 10 gives 35.16 kW.
            Cool_Cap = (TXT_Ca.Text) * 3.516
        End If
        ' -->add start 20140515
        '度をラジアンに変更
        Pi_Value = 4 * Math.Atan(1)
        ' Math.Sin and Math.Cos take radians, so degree values are multiplied by this; for
        ' example, 30 degrees becomes about 0.5236.
        Rad_Per_Deg = Pi_Value / 180
        ' <--add end 20140515

        For wji = 1 To 9
            ' Tc_RowPos_1, Te_RowPos_1, Ld_RowPos_1 and Hc_RowPos_1 fill array rows 1 to 4 in that
            ' order, and the index arithmetic below depends on that order.
            nendoCallArray(1, wji - 1) = FpSpread1.ActiveSheet.Cells(Tc_RowPos_1, wji).Value
        Next wji
        For wji = 1 To 9
            nendoCallArray(2, wji - 1) = FpSpread1.ActiveSheet.Cells(Te_RowPos_1, wji).Value
        Next wji
        For wji = 1 To 9
            nendoCallArray(3, wji - 1) = FpSpread1.ActiveSheet.Cells(Ld_RowPos_1, wji).Value
        Next wji
        For wji = 1 To 9
            nendoCallArray(4, wji - 1) = FpSpread1.ActiveSheet.Cells(Hc_RowPos_1, wji).Value
        Next

        'A点高圧圧損　kgf/平方cm2(相当温度△t=0.0)add start 20150119
        qrh = (nendoCallArray(2, 6) - nendoCallArray(3, 5)) * 0.23889
        ' qrh, pi0, Rating and RowPos must be taken before the next loops, because those loops
        ' overwrite the same array with the second set of rows.
        pi0 = nendoCallArray(3, 3)
        '20151225 廃熱回収ﾕﾆｯﾄ追加 start-->
        Rating = (LBL_Df_T.Text * 101972)
        ' The result is the fourth row's value alone when it equals the second row's, otherwise
        ' the difference; for example, 40 and 40 give 40, while 40 and 35 give 5.
        If nendoCallArray(4, 1) = nendoCallArray(2, 1) Then '凝縮温度と蒸発温度の温度差がない場合はそのままAドラム温度採用
            RowPos = nendoCallArray(4, 1)
        Else
            RowPos = nendoCallArray(4, 1) - nendoCallArray(2, 1)
        End If

        '低段側
        For wji = 1 To 9
            ' From here the first set's values exist only in the variables saved above.
            nendoCallArray(1, wji - 1) = FpSpread1.ActiveSheet.Cells(Tc_RowPos_2, wji).Value
        Next wji
        For wji = 1 To 9
            nendoCallArray(2, wji - 1) = FpSpread1.ActiveSheet.Cells(Te_RowPos_2, wji).Value
        Next wji
        For wji = 1 To 9
            nendoCallArray(3, wji - 1) = FpSpread1.ActiveSheet.Cells(Ld_RowPos_2, wji).Value
        Next wji
        For wji = 1 To 9
            nendoCallArray(4, wji - 1) = FpSpread1.ActiveSheet.Cells(Hc_RowPos_2, wji).Value
        Next
        'A点 低段側高圧圧損　kgf/平方cm2(相当温度△t=0.0)add start 20150227
        qrh1 = (nendoCallArray(2, 6) - nendoCallArray(3, 5)) * 0.23889
        '低段側A点高圧配管温度　
        pi1 = nendoCallArray(3, 3)
        'B点高圧bt
        Rating_KK = (Fix_Pc_T - Fix_Pe_T) * 101972
        ' Same rule as RowPos, applied to the second set; the result feeds Af and so the divisor
        ' K_Value2.
        If nendoCallArray(4, 1) = nendoCallArray(2, 1) Then '凝縮温度と蒸発温度の温度差がない場合はそのままAドラム温度採用
            RowPos_KK = nendoCallArray(4, 1)
        Else
            RowPos_KK = nendoCallArray(4, 1) - nendoCallArray(2, 1)
        End If
        '20151225 廃熱回収ﾕﾆｯﾄ追加 start<--

        wjk = 0
        'シート３－１＝＞２　結果をスプレッドシート２へ書き込み
        SortDataList.Items.Clear()

        ' Each FpSpread3 row is one candidate, and any failed filter jumps to NEXT_Y_F without
        ' adding to the list.
        For wji = 0 To FpSpread3.ActiveSheet.RowCount - 1 'SpreadSheet3 RowCount-1: SORT KEY(Y/F)

            ' Because Like has a * on both sides, this matches when the refrigerant text appears
            ' anywhere in column 0, so a blank selection matches every row; characters such as ?
            ' or # in the selection act as wildcards.
            If FpSpread3.ActiveSheet.Cells(wji, 0).Value Like "*" & Cmb_Re.Text & "*" Then '冷媒チェック add
                '内部均圧タイプと通常タイプチェック
                If cmb_Et.Text = "内部均圧" Or cmb_Et.Text = "Internal" Then
                    ' Column 1 holds the code for internal equalization and column 2 the code for
                    ' the other type; an empty cell drops the row just below.
                    Pipe = FpSpread3.ActiveSheet.Cells(wji, 1).Value

                Else
                    Pipe = FpSpread3.ActiveSheet.Cells(wji, 2).Value
                End If

                If Pipe = "" Then ' --add 20140704
                    GoTo NEXT_Y_F
                    '20151104 ﾊﾟｲﾌﾟ継ぐ手追加 start-->
                ElseIf Main_Menu.ProductType.Text.Substring(0, 1) = "O" Or Main_Menu.ProductType.Text.Substring(0, 1) = "オ" Then
                    If Pipe.Substring(0, 1) <> "L" Then
                        GoTo NEXT_Y_F
                    End If
                ElseIf Pipe.Substring(0, 1) = "L" Then
                    GoTo NEXT_Y_F
                    '20151104 ﾊﾟｲﾌﾟ継ぐ手追加 end<--
                End If

                If cmb_Ct.Text = "フレア" Or cmb_Ct.Text = "Flare" Then
                    ProductTypeChk = "F"
                Else
                    ProductTypeChk = "Y"
                End If
                ' Column 10 holds F or Y, and only rows whose key equals the connection-type
                ' choice go on.
                If FpSpread3.ActiveSheet.Cells(wji, 10).Value <> ProductTypeChk Then 'KEY比較 チェンジー　Y/Fタイプ
                    GoTo NEXT_Y_F
                End If

                RefName = FpSpread3.ActiveSheet.Cells(wji, 0).Value
                PipeType = FpSpread3.ActiveSheet.Cells(wji, 4).Value
                If cmb_Et.Text = "内部均圧" Or cmb_Et.Text = "Internal" Then
                    ' Only internal equalization puts a hyphen before the type; for example, code
                    ' AB with type C gives AB-C rather than ABC.
                    Pipe = Pipe & "-" & PipeType
                Else
                    Pipe = Pipe & PipeType
                End If

                qwh = CDbl(FpSpread3.ActiveSheet.Cells(wji, 11).Value) * 0.001 'qw kcal/hを　kW /hへ
                ' Column 12 is halved and then used as an angle in degrees in the sin and cos
                ' terms below.
                Chk_NP = CDbl(FpSpread3.ActiveSheet.Cells(wji, 12).Value) / 2
                PipeSize = FpSpread3.ActiveSheet.Cells(wji, 5).Value
                Pipe = Pipe & PipeSize
                ' Columns 6 to 9 are joined with single spaces and blanks are skipped, so the
                ' output loop can split them back into one token per row.
                PipeSizeSub = FpSpread3.ActiveSheet.Cells(wji, 6).Value
                If FpSpread3.ActiveSheet.Cells(wji, 7).Value <> "" Then
                    PipeSizeSub = PipeSizeSub & " " & FpSpread3.ActiveSheet.Cells(wji, 7).Value
                End If
                If FpSpread3.ActiveSheet.Cells(wji, 8).Value <> "" Then
                    PipeSizeSub = PipeSizeSub & " " & FpSpread3.ActiveSheet.Cells(wji, 8).Value
                End If
                If FpSpread3.ActiveSheet.Cells(wji, 9).Value <> "" Then
                    PipeSizeSub = PipeSizeSub & " " & FpSpread3.ActiveSheet.Cells(wji, 9).Value
                End If
                Chk_Cap10 = FpSpread3.ActiveSheet.Cells(wji, 13).Value
                Chk_Cap11 = FpSpread3.ActiveSheet.Cells(wji, 14).Value
                ' Both values are the same quadratic c13·x² + c14·x, taken at RowPos and at
                ' RowPos_KK; for example, 0.01 and 0.5 at x = 5 give 0.25 + 2.5 = 2.75.
                Cool_Cap1 = ((Chk_Cap10 * (RowPos ^ 2) + Chk_Cap11 * RowPos)) '能力計算の有効桁   '<項目15> *LO温度マップのK値を採用
                Af = ((Chk_Cap10 * (RowPos_KK ^ 2) + Chk_Cap11 * RowPos_KK))  '<項目15> *LO温度マップのK値を採用
                ' The formula is π·C·sinθ·(qwh − C·sinθ·cosθ), where θ = Chk_NP in degrees,
                ' converted with Rad_Per_Deg.
                Chk_Index = Pi_Value * Cool_Cap1 * Math.Sin(Chk_NP * Rad_Per_Deg) * (qwh - Cool_Cap1 * Math.Sin(Chk_NP * Rad_Per_Deg) * Math.Cos(Chk_NP * Rad_Per_Deg))
                '20151225 廃熱回収ﾕﾆｯﾄ追加 start-->
                Chk_Index_KK = Pi_Value * Af * Math.Sin(Chk_NP * Rad_Per_Deg) * (qwh - Af * Math.Sin(Chk_NP * Rad_Per_Deg) * Math.Cos(Chk_NP * Rad_Per_Deg))
                '20151225 廃熱回収ﾕﾆｯﾄ追加 end<--

                'add start 20150707
                Te_Column = 0
                ' Bands are 5 degrees wide: 10 or above gives 17, and each lower band adds one,
                ' down to 31 for -55 to -60. For example, -7 falls in -5 to -10 and gives 21, so
                ' the cell read later is column 20. Anything below -60 gives 99.
                If Val(TXT_Te.Value) >= 10 Then
                    Te_Column = 17
                ElseIf Val(TXT_Te.Value) < 10 And Val(TXT_Te.Value) >= 5 Then
                    Te_Column = 18
                ElseIf Val(TXT_Te.Value) < 5 And Val(TXT_Te.Value) >= 0 Then
                    Te_Column = 19
                ElseIf Val(TXT_Te.Value) < 0 And Val(TXT_Te.Value) >= -5 Then
                    Te_Column = 20
                ElseIf Val(TXT_Te.Value) < -5 And Val(TXT_Te.Value) >= -10 Then
                    Te_Column = 21
                ElseIf Val(TXT_Te.Value) < -10 And Val(TXT_Te.Value) >= -15 Then
                    Te_Column = 22
                ElseIf Val(TXT_Te.Value) < -15 And Val(TXT_Te.Value) >= -20 Then
                    Te_Column = 23
                ElseIf Val(TXT_Te.Value) < -20 And Val(TXT_Te.Value) >= -25 Then
                    Te_Column = 24
                ElseIf Val(TXT_Te.Value) < -25 And Val(TXT_Te.Value) >= -30 Then
                    Te_Column = 25
                ElseIf Val(TXT_Te.Value) < -30 And Val(TXT_Te.Value) >= -35 Then
                    Te_Column = 26
                ElseIf Val(TXT_Te.Value) < -35 And Val(TXT_Te.Value) >= -40 Then
                    Te_Column = 27
                ElseIf Val(TXT_Te.Value) < -40 And Val(TXT_Te.Value) >= -45 Then
                    Te_Column = 28
                ElseIf Val(TXT_Te.Value) < -45 And Val(TXT_Te.Value) >= -50 Then
                    Te_Column = 29
                ElseIf Val(TXT_Te.Value) < -50 And Val(TXT_Te.Value) >= -55 Then
                    Te_Column = 30
                ElseIf Val(TXT_Te.Value) < -55 And Val(TXT_Te.Value) >= -60 Then
                    Te_Column = 31
                Else
                    Te_Column = 99
                End If

                ' A row with no band adds nothing to the list.
                If Te_Column = 99 Then
                Else
                    '20151213 KG-HC廃熱回収ユニット追加 start-->
                    K_Value1 = Chk_Index * Math.Sqrt((19.6133 * Rating * pi0)) * qrh
                    '低段側higトル追加
                    K_Value2 = Chk_Index_KK * Math.Sqrt((19.6133 * Rating_KK * pi1)) * qrh1

                    ' deg_AH is the table value from column Te_Column - 1 scaled by K_Value1 /
                    ' K_Value2. These are Doubles, so a zero or negative term gives infinity or
                    ' NaN rather than an exception, and such a value fails the band check below.
                    deg_AH = CDbl(FpSpread3.ActiveSheet.Cells(wji, Te_Column - 1).Value) * K_Value1 / K_Value2

                    ' Both bounds are inclusive multiples of the requested kW, using MinRang and
                    ' MaxRang.
                    Cap_Min = Cool_Cap * MinRang '冷却能力から下限を作った

                    Cap_Max = Cool_Cap * MaxRang

                    '通常仕様
                    If deg_AH >= Cap_Min And deg_AH <= Cap_Max Then
                        ' wjk only counts matches here; the output loop below reuses it as its own
                        ' index.
                        wjk = wjk + 1
                        ' The first field is the gap from the request rounded to two places and
                        ' padded to three integer digits; for example, a 10 kW request with deg_AH
                        ' 9.5 gives 000.50, so as text these keys order by closeness when the gap
                        ' is under 1000. Fields 1 to 7 are the name, type, equalization,
                        ' connection, size, sub-sizes and deg_AH, and the loop below reads them
                        ' back by these positions.
                        SortDataList.Items.Add(Format(Math.Abs(CDbl(Format(Cool_Cap, "##0.00")) - deg_AH), "#000.00") & "|" &
                                               Pipe & "|" & PipeType & "|" &
                                               cmb_Et.Text & "|" & cmb_Ct.Text & "|" &
                                               PipeSize & "|" &
                                               PipeSizeSub & "|" & deg_AH)
                    End If
                End If
            End If

' Skipped rows land here so the loop moves on to the next candidate.
NEXT_Y_F:

        Next

        ' Each list entry becomes one FpSpread2 column in list order: rows 0 to 5 take the name,
        ' capacity in kW and tons, percent of request, refrigerant, equalization and connection,
        ' and rows from 7 on take the sub-size labels.
        For wjk = 0 To SortDataList.Items.Count - 1
            ConvertArray = Split(SortDataList.Items(wjk), "|")
            FpSpread2.ActiveSheet.Cells(0, wjk).Value = ConvertArray(1)
            FpSpread2.ActiveSheet.Cells(1, wjk).Value = CDbl(ConvertArray(7)).ToString("######0.00") & "( " & CDbl(ConvertArray(7) / 3.516).ToString("######0.00") & "USRt )"
            ' This is the percentage of the request; for example, 9.5 of 10 kW gives 95.0.
            FpSpread2.ActiveSheet.Cells(2, wjk).Value = Format(ConvertArray(7) / Cool_Cap * 100, "##0.0")
            FpSpread2.ActiveSheet.Cells(3, wjk).Value = Cmb_Re.Text
            FpSpread2.ActiveSheet.Cells(4, wjk).Value = ConvertArray(3)
            FpSpread2.ActiveSheet.Cells(5, wjk).Value = ConvertArray(4)
            PipeStr = ConvertArray(5)
            ' Q, H and N are removed wherever they appear before the first two characters are
            ' looked up, so Q45 becomes 45.
            PipeStr = Replace(PipeStr, "Q", "")
            PipeStr = Replace(PipeStr, "H", "")
            PipeStr = Replace(PipeStr, "N", "")
            FpSpread2.ActiveSheet.Cells(6, wjk).Value = Piping_SET(PipeStr.Substring(0, 2))
            PipeStr = ConvertArray(6)
            PipeStr = Replace(PipeStr, "Q", "")
            PipeStr = Replace(PipeStr, "H", "")
            PipeStr = Replace(PipeStr, "N", "")
            PipeArray = Split(PipeStr, " ")
            ArgumentCnt = UBound(PipeArray)
            ' A single non-empty token goes to row 7 with its third character appended to the
            ' label, so 45A gives the 45 label followed by A. An empty string splits into one
            ' empty token and falls to the loop below, which writes nothing.
            If ArgumentCnt = 0 And Not (CStr(PipeArray(0)).Length = 0) Then
                FpSpread2.ActiveSheet.Cells(7, wjk).Value = Piping_SET(CStr(PipeArray(0)).Substring(0, 2)) & Mid(PipeArray(0), 3, 1)
            Else
                ' Several tokens each take their own row from 7 down; for example, 45A 57 fills
                ' rows 7 and 8. ArgumentCnt is 0 here only for the empty token, and the upper
                ' bound of -1 then skips the loop.
                For wjl = 0 To If(ArgumentCnt = 0, -1, ArgumentCnt)
                    FpSpread2.ActiveSheet.Cells(wjl + 7, wjk).Value = Piping_SET(CStr(PipeArray(wjl)).Substring(0, 2)) & Mid(PipeArray(wjl), 3, 1)
                Next
            End If
        Next

        Exit Function

    End Function

    ''' <summary>
    ''' Maps a two-character size code to a label of two fractional sizes; any code not listed
    ''' returns six dashes.
    ''' </summary>
    Private Function Piping_SET(ByVal PipeK)

        Dim Pristr0 As String

        Select Case PipeK

            Case "24"
                Pristr0 = "( 1/4, 1/2 )"
            Case "34"
                Pristr0 = "( 3/8, 1/2 )"
            Case "45"
                Pristr0 = "( 1/2, 5/8 )"
            Case "46"
                Pristr0 = "( 1/2, 3/4 )"
            Case "47"
                Pristr0 = "( 1/2, 7/8 )"
            Case "56"
                Pristr0 = "( 5/8, 3/4 )"
            Case "57"
                Pristr0 = "( 5/8, 7/8 )"
            Case "79"
                Pristr0 = "( 7/8,1-1/8 )"
            Case "A1"
                Pristr0 = "( 7/8,1-3/8 )"
            Case "A2"
                Pristr0 = "( 7/8,1-5/8 )"
            Case "A3"
                Pristr0 = "(1-1/8,1-3/8)"
            Case "A4"
                Pristr0 = "(1-1/8,1-5/8)"
            Case Else
                Pristr0 = "------"
        End Select

        Piping_SET = Pristr0


    End Function

    ''' <summary>
    ''' Forwards the radio button's CheckedChanged event to CaOpt_0_CheckedChanged, passing no
    ''' arguments.
    ''' </summary>
    Private Sub CaOpt_0_CheckedChangedHandler(ByVal sender As Object, ByVal e As System.EventArgs) Handles CaOpt_0.CheckedChanged
        CaOpt_0_CheckedChanged()
    End Sub

End Class

' Prints a fax cover sheet for the selection shown on SelectForm, after letting the user pick a
' printer and edit the To/From lines. On load, the form fills the printer list, reloads the four
' address lines from AddressFN.txt beside the executable, and sets captions for Japanese or
' English. The OK button saves those lines back to the same file, then prints one portrait A4 page
' through a PrintDocument. doc_Print_Page draws every element at fixed coordinates, reading grid,
' label and image values straight from SelectForm and Main_Menu, and then closes this form.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Public Class frmPrint
    ''' <summary>
    ''' Action code passed as uAction to SHInvokePrinterCommand, so that the shell opens the
    ''' properties dialog of the named printer.
    ''' </summary>
    Private Const PRINTACTION_PROPERTIES As Long = 1
    ''' <summary>
    ''' The ANSI entry point of the shell printer-command function, so String arguments are
    ''' marshalled as ANSI text.
    ''' </summary>
    Private Declare Function SHInvokePrinterCommand Lib "shell32.dll" Alias "SHInvokePrinterCommandA" (ByVal hwnd As Integer, ByVal uAction As Integer, _
        ByVal lpBuf1 As String, ByVal lpBuf2 As String, ByVal fModal As Integer) As Integer

    ''' <summary>
    ''' Lists the printers, preselects the default printer, restores saved addresses and localizes
    ''' the captions. A fresh PrintDocument reports the system default printer in its
    ''' PrinterSettings.
    ''' </summary>
    Private Sub FrmPrtSetup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strFileFNPath     As String
        Dim iFileFNNumber     As Integer

        Dim iCount  As Integer
        Dim strWork As String
        Dim doc As New PrintDocument

        ' Each installed printer name is added in the order the system returns them.
        For Each s As String In PrinterSettings.InstalledPrinters
            cmbPRTSET.Items.Add(s)
        Next s

        'デフォルトを指定
        cmbPRTSET.Text = doc.PrinterSettings.PrinterName

        ' Dir returns an empty string when the file is absent; the address boxes then keep their
        ' designer text.
        If Dir(My.Application.Info.DirectoryPath & "\AddressFN.txt") = "" Then
        Else
            strFileFNPath = My.Application.Info.DirectoryPath & "\AddressFN.txt"
            '******************************
            '  ファイルオープン（読込）
            '******************************
            iFileFNNumber = FreeFile()
            ' FreeFile picks an unused file number so this handle cannot collide with other files
            ' open through the VB file functions.
            FileOpen(iFileFNNumber, strFileFNPath, OpenMode.Input)

            '******************************
            '   ファイルの読込み
            '******************************
            iCount = 1
            ' Only the first four lines are used, in the same order cmdOK_Click writes them: To0,
            ' To1, From0, From1; extra lines are read and ignored, and a shorter file leaves the
            ' remaining boxes unchanged.
            While Not (EOF(iFileFNNumber))
                strWork = LineInput(iFileFNNumber)
                Select Case iCount
                    Case 1
                        ' WriteLine wrapped each saved value in double quotes, so all quote
                        ' characters are stripped; quotes the user typed inside a value are lost
                        ' as well.
                        txtPrtTo0.Text = Replace(strWork, """", "")
                    Case 2
                        txtPrtTo1.Text = Replace(strWork, """", "")
                    Case 3
                        txtPrtFrom0.Text = Replace(strWork, """", "")
                    Case 4
                        txtPrtFrom1.Text = Replace(strWork, """", "")
                End Select
                iCount = iCount + 1
            End While
            '******************************
            '  ファイルクローズ
            '******************************
            FileClose(iFileFNNumber)
        End If

        ' Frame2 is shown only in Japanese mode, and the device label shows the default printer
        ' name, not the one chosen later in the combo box.
        If SelectForm.cmb_Language.Text = "Japanese" Then
            cmdOK.Text = "印刷"
            cmdCancel.Text = "中止"
            Frame1.Text = "プリンタ"
            CmdProperties.Text = "プロパティ"
            Label1.Text = "プリンタ名"
            lblPrtName.Text = "種類：" & doc.PrinterSettings.PrinterName
            lblPrtPort.Text = "場所："
            Frame2.Visible = True
        Else
            cmdOK.Text = "Print"
            cmdCancel.Text = "Cancel"
            Frame1.Text = "Printer"
            CmdProperties.Text = "Properties"
            Label1.Text = "Printer Name "
            lblPrtName.Text = "Device Name：" & doc.PrinterSettings.PrinterName
            lblPrtPort.Text = "Port:"
            Frame2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the shell's modal properties dialog for the printer currently named in the combo box;
    ''' no settings are read back into this form.
    ''' </summary>
    Private Sub CmdProperties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdProperties.Click
        Dim PrinterName As String 'プリンタ名
        Dim PrinterPort As String 'プリンタが接続されているポート
        Dim PrinterObj As Integer

        PrinterName = cmbPRTSET.Text
        ' A zero window handle means the dialog has no owner window.
        PrinterObj = CType(IntPtr.Zero, Integer)
        ' Empty rather than Nothing: Mono throws NullReferenceException marshalling a Nothing String to a Declare.
        PrinterPort = ""

        ' The final argument 1 makes the dialog modal, so this call returns only after the dialog
        ' closes; the return value is ignored.
        SHInvokePrinterCommand(PrinterObj, PRINTACTION_PROPERTIES, _
                               PrinterName, PrinterPort, 1)
    End Sub

    ''' <summary>
    ''' Saves the four address lines, then prints one page on the chosen printer. The file is
    ''' rewritten before printing, so the addresses persist even if printing fails.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim iFileFNNumber As Integer = 0
        Dim strFileFNPath As String

        iFileFNNumber = FreeFile()
        ' OpenMode.Output truncates or creates the file, and each WriteLine writes one quoted
        ' value per line, matching the load loop.
        strFileFNPath = My.Application.Info.DirectoryPath & "\AddressFN.txt"
        '******************************
        '  ファイルオープン（出力）
        '******************************
        FileOpen(iFileFNNumber, strFileFNPath, OpenMode.Output)

        '******************************
        '   ファイルの書込み
        '******************************
        WriteLine(iFileFNNumber, txtPrtTo0.Text)
        WriteLine(iFileFNNumber, txtPrtTo1.Text)
        WriteLine(iFileFNNumber, txtPrtFrom0.Text)
        WriteLine(iFileFNNumber, txtPrtFrom1.Text)
        '******************************
        '  ファイルクローズ
        '******************************
        FileClose(iFileFNNumber)

        '-------------
        'Printer Open
        '-------------
        Using doc As New PrintDocument
            ' The printer name comes from the combo box text, so a typed name not in the list is
            ' passed to the printer settings as is.
            doc.PrinterSettings.PrinterName = cmbPRTSET.Text
            ' False selects portrait orientation.
            doc.DefaultPageSettings.Landscape = False 'ランドスケープモードを設定する。

            'プリンタの「用紙の種類」を「A4」に設定する。
            For Each psize As PaperSize In doc.PrinterSettings.PaperSizes
                ' The first paper size whose Kind is A4 is used; if the printer lists none, its
                ' default paper size stays in effect.
                If psize.Kind = PaperKind.A4 Then
                    doc.DefaultPageSettings.PaperSize = psize
                    Exit For
                End If
            Next

            ' The handler is attached before Print, because Print raises PrintPage synchronously;
            ' HasMorePages is never set, so exactly one page is produced.
            AddHandler doc.PrintPage, AddressOf doc_Print_Page
            doc.Print()
        End Using
    End Sub

    ''' <summary>
    ''' Draws the whole cover sheet. Coordinates are in the Graphics default unit of hundredths of
    ''' an inch, so x=790 is 7.9 in from the left. The layout is a header, a ten-row value table
    ''' with a stamp image, a condition block, and a footer logo.
    ''' </summary>
    Private Sub doc_Print_Page(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim fontH10B       As Font     '印刷フォント
        Dim fontH10        As Font     '印刷フォント
        Dim fontH11        As Font     '印刷フォント
        Dim fontH11B       As Font     '印刷フォント
        Dim fontH12        As Font     '印刷フォント
        Dim fontH12B       As Font     '印刷フォント
        Dim fontH14B       As Font     '印刷フォント
        Dim fontH18B       As Font     '印刷フォント

        Dim i              As Integer
        Dim cacal          As Double

        Dim g              As Graphics
        Dim F_FNT_NAME    As String    '印字フォント名

        ' The font face follows the UI language; every size below uses this same face.
        If SelectForm.cmb_Language.Text = "Japanese" Then
            F_FNT_NAME = "ＭＳ Ｐ明朝"
        Else
            F_FNT_NAME = "MS Serif"
        End If


        'ヘッダー部(10)
        fontH10B = New Font(F_FNT_NAME, 9, FontStyle.Bold)
        fontH10 = New Font(F_FNT_NAME, 10)

        'ヘッダー部(11)
        fontH11 = New Font(F_FNT_NAME, 11)
        fontH11B = New Font(F_FNT_NAME, 11, FontStyle.Bold)

        'ヘッダー部(12)
        fontH12 = New Font(F_FNT_NAME, 12)
        fontH12B = New Font(F_FNT_NAME, 12, FontStyle.Bold)

        'ヘッダー部(14)
        fontH14B = New Font(F_FNT_NAME, 14, FontStyle.Bold)

        fontH18B = New Font(F_FNT_NAME, 18, FontStyle.Bold)

        ' All drawing goes through the page Graphics supplied by the print system for this one
        ' page.
        g = e.Graphics

        g.DrawString("FAX", fontH18B, Brushes.Black, 45, 30)
        g.DrawString(txtPrtTo0.Text, fontH18B, Brushes.Black, 90, 70)
        ' The second To line is indented by 18 and dropped by 30: x = 72 + 36 = 108, y = 70 + 30 =
        ' 100.
        g.DrawString(txtPrtTo1.Text, fontH18B, Brushes.Black, 72 + 18 * 2, 70 + 15 * 2)

        ' Double rule under the To block, 5 units apart, at y = 125 and 130.
        g.DrawLine(Pens.Black, 72, 125, 468, 125)
        g.DrawLine(Pens.Black, 72, 125 + 5, 468, 125 + 5)

        'Fromは右側に配置する。
        g.DrawString("発信元", fontH12, Brushes.Black, 540, 90)
        g.DrawString(txtPrtFrom0.Text, fontH12, Brushes.Black, 540, 120)
        g.DrawString(txtPrtFrom1.Text, fontH12, Brushes.Black, 540 + 18, 120 + 18)


        ' Rule under the From block, from x = 540 to 790 at y = 157.
        g.DrawLine(Pens.Black, 790 - 250, 125 + 32, 790, 125 + 32)

        ' Table verticals run from y = 202 to 532 at x = 36, 206, 359, 502 and 790, the 206 coming
        ' from 36 + 35 + 135.
        g.DrawLine(Pens.Black, 36, 165 + 5 + 32, 36, 495 + 32 + 5)                                   'S10
        g.DrawLine(Pens.Black, 36 + 35 + 135, 165 + 5 + 32, 36 + 35 + 135, 495 + 32 + 5)             'S20
        g.DrawLine(Pens.Black, 359, 165 + 5 + 32, 359, 495 + 32 + 5)   'S30
        g.DrawLine(Pens.Black, 502, 165 + 5 + 32, 502, 495 + 32 + 5)
        g.DrawLine(Pens.Black, 790, 165 + 5 + 32, 790, 495 + 32 + 5)

        ' Table title drawn just above the table.
        g.DrawString(SelectForm.LBL_FpSpread1.Text, fontH14B, Brushes.Black, 45, 165)


        'S-TITLE
        For i = 0 To SelectForm.FpSpread2.ActiveSheet.RowCount - 1
            ' The header row and all ten row labels are drawn once, on the first pass. Label k
            ' sits at y = 210 + 30k, which is the same line as data row k−1, so Rows(0..9) must
            ' exist whatever RowCount is.
            If i = 0 Then
                If SelectForm.cmb_Language.Text = "Japanese" Then
                    g.DrawString(Today.ToString("yyyy年MM月dd日作成"), fontH11, Brushes.Black, 45, 210 + 30 * i)
                Else
                    g.DrawString(Today.ToString("MMM.dd.yyyy") & " Making", fontH11, Brushes.Black, 45, 210 + 30 * i)
                End If

                ' Column captions go 10 units right of the value columns at x = 215 and 365.
                g.DrawString(SelectForm.FpSpread2.ActiveSheet.Columns(0).Label, fontH10, Brushes.Black, 215 + 10, 210)
                g.DrawString(SelectForm.FpSpread2.ActiveSheet.Columns(1).Label, fontH10, Brushes.Black, 215 + 150 + 10, 210)
                g.DrawString(SelectForm.FpSpread2.ActiveSheet.Rows(0).Label, fontH11, Brushes.Black, 45, 210 + 30 * 1)
                g.DrawString(SelectForm.FpSpread2.ActiveSheet.Rows(1).Label, fontH11, Brushes.Black, 45, 210 + 30 * 2)
                g.DrawString(SelectForm.FpSpread2.ActiveSheet.Rows(2).Label, fontH11, Brushes.Black, 45, 210 + 30 * 3)
                g.DrawString(SelectForm.FpSpread2.ActiveSheet.Rows(3).Label, fontH11, Brushes.Black, 45, 210 + 30 * 4)
                g.DrawString(SelectForm.FpSpread2.ActiveSheet.Rows(4).Label, fontH11, Brushes.Black, 45, 210 + 30 * 5)
                g.DrawString(SelectForm.FpSpread2.ActiveSheet.Rows(5).Label, fontH11, Brushes.Black, 45, 210 + 30 * 6)
                g.DrawString(SelectForm.FpSpread2.ActiveSheet.Rows(6).Label, fontH11, Brushes.Black, 45, 210 + 30 * 7)
                g.DrawString(SelectForm.FpSpread2.ActiveSheet.Rows(7).Label, fontH11, Brushes.Black, 45, 210 + 30 * 8)
                g.DrawString(SelectForm.FpSpread2.ActiveSheet.Rows(8).Label, fontH11, Brushes.Black, 45, 210 + 30 * 9)
                g.DrawString(SelectForm.FpSpread2.ActiveSheet.Rows(9).Label, fontH11, Brushes.Black, 45, 210 + 30 * 10)
            End If


            If i > 7 Then
                ' Data row i is drawn at y = 210 + 30(i+1); for example, row 0 is at 240. An empty
                ' cell prints "-----", except on the last row, where the raw value is drawn. Under
                ' VB comparison rules a Nothing value equals "", so unset cells also get dashes.
                ' Both branches of the i > 7 test apply this same rule.
                If SelectForm.FpSpread2.ActiveSheet.Cells(i, 0).Value = "" And i <> SelectForm.FpSpread2.ActiveSheet.RowCount - 1 Then
                    g.DrawString("-----", fontH10, Brushes.Black, 215, 210 + 30 * (i + 1))
                Else
                    g.DrawString(SelectForm.FpSpread2.ActiveSheet.Cells(i, 0).Value, fontH10, Brushes.Black, 215, 210 + 30 * (i + 1))
                End If

                If SelectForm.FpSpread2.ActiveSheet.Cells(i, 1).Value = "" And i <> SelectForm.FpSpread2.ActiveSheet.RowCount - 1 Then
                    g.DrawString("-----", fontH10, Brushes.Black, 215 + 150, 210 + 30 * (i + 1))
                Else
                    g.DrawString(SelectForm.FpSpread2.ActiveSheet.Cells(i, 1).Value, fontH10, Brushes.Black, 215 + 150, 210 + 30 * (i + 1))
                End If
            Else
                If SelectForm.FpSpread2.ActiveSheet.Cells(i, 0).Value = "" And i <> SelectForm.FpSpread2.ActiveSheet.RowCount - 1 Then
                    g.DrawString("-----", fontH10, Brushes.Black, 215, 210 + 30 * (i + 1))
                Else
                    g.DrawString(SelectForm.FpSpread2.ActiveSheet.Cells(i, 0).Value, fontH10, Brushes.Black, 215, 210 + 30 * (i + 1))
                End If

                If SelectForm.FpSpread2.ActiveSheet.Cells(i, 1).Value = "" And i <> SelectForm.FpSpread2.ActiveSheet.RowCount - 1 Then
                    g.DrawString("-----", fontH10, Brushes.Black, 215 + 150, 210 + 30 * (i + 1))
                Else
                    g.DrawString(SelectForm.FpSpread2.ActiveSheet.Cells(i, 1).Value, fontH10, Brushes.Black, 215 + 150, 210 + 30 * (i + 1))
                End If
            End If


            Select Case i
                Case 0, 1, SelectForm.FpSpread2.ActiveSheet.RowCount
                    ' Horizontal rules sit at y = 200 + 30i: rows 0 and 1 (y = 200 and 230) span
                    ' the full width to 790, and the others stop at 494, leaving the stamp area
                    ' open on the right.
                    g.DrawLine(Pens.Black, 36, 165 + 35 + 30 * i, 790, 165 + 35 + 30 * i)
                Case Else
                    g.DrawLine(Pens.Black, 36, 165 + 35 + 30 * i, 494, 165 + 35 + 30 * i)
            End Select
        Next i

        ' Closing rule of the table at y = 531, just above where the verticals end.
        g.DrawLine(Pens.Black, 36, 531, 790, 531)

        'Figure1(STAMP部の表示)
        If SelectForm.Picture1.Image.Height <> 0 Then
            ' The stamp image is scaled into a 265 × 165 box at (510, 270), inside the right part
            ' of the table.
            g.DrawImage(SelectForm.Picture1.Image, 510, 270, 170 + 95, 120 + 45)
        End If


        If SelectForm.cmb_Language.Text = "Japanese" Then
            g.DrawString("選択条件", fontH12B, Brushes.Black, 45, 625)
        Else
            g.DrawString("Selection condition", fontH12B, Brushes.Black, 45, 625)
        End If


        g.DrawString(SelectForm.LBL_Re.Text, fontH11B, Brushes.Black, 45, 650)
        g.DrawString(SelectForm.Cmb_Re.Text, fontH11B, Brushes.Black, 323 + 45, 650)

        g.DrawString(SelectForm.LBL_Tc.Text, fontH11B, Brushes.Black, 45, 680)
        g.DrawString(SelectForm.TXT_Tc.Value & " " & SelectForm.LBL_Tc_Ut.Text, fontH11B, Brushes.Black, 323 + 45, 680)

        g.DrawString("(" & SelectForm.LBL_Pc.Text & ")", fontH11B, Brushes.Black, 117, 695)
        g.DrawString(SelectForm.LBL_Pc_T.Text & " " & SelectForm.LBL_Pc_Ut.Text, fontH11B, Brushes.Black, 323 + 45, 695)

        g.DrawString(SelectForm.LBL_Te.Text, fontH11B, Brushes.Black, 45, 725)
        g.DrawString(SelectForm.TXT_Te.Value & " " & SelectForm.LBL_Te_Ut.Text, fontH11B, Brushes.Black, 323 + 45, 725)

        g.DrawString("(" & SelectForm.LBL_Pe.Text & ")", fontH11B, Brushes.Black, 72, 740)
        g.DrawString(SelectForm.LBL_Pe_T.Text & " " & SelectForm.LBL_Pe_Ut.Text, fontH11B, Brushes.Black, 323 + 45, 740)

        g.DrawString(SelectForm.LBL_Sc.Text, fontH11B, Brushes.Black, 45, 770)
        g.DrawString(SelectForm.TXT_Sc.Text & " " & SelectForm.LBL_Sc_Ut.Text, fontH11B, Brushes.Black, 323 + 45, 770)

        g.DrawString(SelectForm.LBL_Ld.Text, fontH11B, Brushes.Black, 45, 800)
        g.DrawString(SelectForm.TXT_Ld.Text & " " & SelectForm.LBL_Ld_Ut.Text, fontH11B, Brushes.Black, 323 + 45, 800)

        ' With CaOpt_0 checked, TXT_Ca is taken as kW. Otherwise it is taken as USRt and
        ' multiplied by 3.516 kW per USRt.
        If SelectForm.CaOpt_0.Checked = True Then
            cacal = Convert.ToDouble(SelectForm.TXT_Ca.Value)
        Else
            cacal = Convert.ToDouble(SelectForm.TXT_Ca.Value) * 3.516
        End If
        g.DrawString(SelectForm.LBL_Ca.Text & "(kW)", fontH11B, Brushes.Black, 45, 830)
        ' Prints kW and the value converted back to USRt. For example, an entry of 10 USRt gives
        ' cacal = 35.16, printed as "35.2(10.0USRt)".
        g.DrawString(cacal.ToString("###0.0") & "(" & (cacal / 3.516).ToString("###0.0") & "USRt)", fontH11B, Brushes.Black, 323 + 45, 830)


        g.DrawString(SelectForm.LBL_Pd.Text, fontH11B, Brushes.Black, 45, 860)
        g.DrawString(SelectForm.TXT_Pd.Text & " " & SelectForm.LBL_PD_Ut.Text, fontH11B, Brushes.Black, 323 + 45, 860)
        If SelectForm.cmb_Language.Text = "Japanese" Then
            ' The Japanese label is split into two lines at character 29, 15 units apart. The text
            ' must be longer than 29 characters for Substring to succeed.
            g.DrawString(SelectForm.LBL_Pm.Text.Substring(0, 29), fontH10B, Brushes.Black, 45, 879)
            g.DrawString(SelectForm.LBL_Pm.Text.Substring(29, Len(SelectForm.LBL_Pm.Text) - 29), fontH10B, Brushes.Black, 45, 879 + 15)
        Else
            ' The English label is split at character 42: characters 0–41 go on the first line and
            ' 43 onward on the second, so the character at index 42 is not printed.
            g.DrawString(SelectForm.LBL_Pm.Text.Substring(0, 42), fontH11B, Brushes.Black, 45, 879)
            g.DrawString(SelectForm.LBL_Pm.Text.Substring(43, Len(SelectForm.LBL_Pm.Text) - 43), fontH11B, Brushes.Black, 45, 879 + 15)
        End If



        g.DrawString(SelectForm.LBL_Df.Text, fontH11B, Brushes.Black, 45, 920)
        g.DrawString(SelectForm.LBL_Df_T.Text & " " & SelectForm.LBL_Df_Ut.Text, fontH11B, Brushes.Black, 323 + 45, 920)

        g.DrawString(SelectForm.LBL_Et.Text, fontH11B, Brushes.Black, 45, 950)
        g.DrawString(SelectForm.cmb_Et.Text, fontH11B, Brushes.Black, 323 + 45, 950)

        g.DrawString(SelectForm.LBL_Ct.Text, fontH11B, Brushes.Black, 45, 980)
        g.DrawString(SelectForm.cmb_Ct.Text, fontH11B, Brushes.Black, 323 + 45, 980)

        '枠作成
        g.DrawLine(Pens.Black, 36, 645, 502, 645)
        ' Condition-block rules fall at y = 645, 672, 717, 762, 792, 822, 852, 912, 942, 972 and
        ' 1002. The 45-unit cells hold the two-line Tc/Pc and Te/Pe rows, and the 60-unit cell
        ' holds Pd plus the two-line Pm text.
        g.DrawLine(Pens.Black, 36, 645 + 27, 502, 645 + 27)

        g.DrawLine(Pens.Black, 36, 645 + 27 + 45, 502, 645 + 27 + 45)
        g.DrawLine(Pens.Black, 36, 645 + 27 + 45 + 45, 502, 645 + 27 + 45 + 45)

        g.DrawLine(Pens.Black, 36, 645 + 27 + 45 + 45 + 30, 502, 645 + 27 + 45 + 45 + 30)
        g.DrawLine(Pens.Black, 36, 645 + 27 + 45 + 45 + 30 + 30, 502, 645 + 27 + 45 + 45 + 30 + 30)
        g.DrawLine(Pens.Black, 36, 645 + 27 + 45 + 45 + 30 + 30 + 30, 502, 645 + 27 + 45 + 45 + 30 + 30 + 30)

        g.DrawLine(Pens.Black, 36, 645 + 27 + 45 + 45 + 30 + 30 + 30 + 60, 502, 645 + 27 + 45 + 45 + 30 + 30 + 30 + 60)
        g.DrawLine(Pens.Black, 36, 645 + 27 + 45 + 45 + 30 + 30 + 30 + 60 + 30, 502, 645 + 27 + 45 + 45 + 30 + 30 + 30 + 60 + 30)
        g.DrawLine(Pens.Black, 36, 645 + 27 + 45 + 45 + 30 + 30 + 30 + 60 + 30 + 30, 502, 645 + 27 + 45 + 45 + 30 + 30 + 30 + 60 + 30 + 30)
        g.DrawLine(Pens.Black, 36, 645 + 27 + 45 + 45 + 30 + 30 + 30 + 60 + 30 + 30 + 30, 502, 645 + 27 + 45 + 45 + 30 + 30 + 30 + 60 + 30 + 30 + 30)

        ' Verticals at x = 36, 359 and 502 close the condition block from y = 645 to 1002.
        g.DrawLine(Pens.Black, 36, 645, 36, 1002)
        g.DrawLine(Pens.Black, 359, 645, 359, 1002)
        g.DrawLine(Pens.Black, 502, 645, 502, 1002)

        ' The footer logo is drawn at its natural size.
        g.DrawImage(Main_Menu.PictureBox3.Image, 250, 1095)

        g.DrawString("Creative Technology & Trust", fontH11B, Brushes.Red, 378, 1100)

        '(9) 印刷対象リソースを解放する。
        g = Nothing
        ' The form closes from inside the print handler once the page is drawn, so the dialog
        ' disappears when printing has rendered.
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Closes without saving the addresses or printing.
        Me.Close()
    End Sub
End Class

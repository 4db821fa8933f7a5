Imports System.Diagnostics
Imports System.IO
Imports System.Reflection
Imports PRMN000100.My

Public Class MenuTests

    ''' <summary>The selection screen after a Select that finds candidates: R404A, Te -10, Sc 2, 10 kW.</summary>
    Private Shared Function AfterSelect(ByVal lang As String) As SelectForm
        ' The settings and the click run one after another on the UI thread, so the form returned
        ' already holds the candidate sheet the tests read.
        Dim form As SelectForm = Ui.OpenSelection(lang)
        form.Cmb_Re.SelectedItem = "R404A"
        form.TXT_Te.Value = -10D
        form.TXT_Sc.Value = 2D
        form.TXT_Ca.Value = 10D
        form.SelectBTN.PerformClick()
        Return form
    End Function

    <Fact>
    Public Sub SaveThenOpen_BringsTheConditionsAndCandidatesBack()
        ' A GUID name in the temp folder keeps runs from meeting an earlier file, and the file
        ' dialog is answered with this full path.
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".EXPS")
        Ui.Run(Sub()
                   Dim form As SelectForm = AfterSelect("en_US.UTF-8")
                   form.cmb_Ct.SelectedItem = "Welding"
                   form.SelectBTN.PerformClick()
                   Ui.ChoosingFile(Sub() form.mSave.PerformClick(), file)
                   form.mClear.PerformClick()
                   ' Flare differs from the saved Welding, so the assertion below shows that Open
                   ' restored the connection type rather than keeping the box's value.
                   form.cmb_Ct.SelectedItem = "Flare"
                   Ui.ChoosingFile(Sub() form.mOpen.PerformClick(), file)
                   ' The number boxes show one decimal place, so -10 reads back as -10.0.
                   Assert.Equal({"R404A", "-10.0", "2.0", "10.0", "Welding"}, {form.Cmb_Re.Text, form.TXT_Te.Text, form.TXT_Sc.Text, form.TXT_Ca.Text, form.cmb_Ct.Text})
                   ' Row 0 holds the first candidate's model and row 5 its connection type.
                   Assert.Equal({"TXB-3N45", "Welding"}, {form.FpSpread2.ActiveSheet.Cells(0, 0).Value, form.FpSpread2.ActiveSheet.Cells(5, 0).Value})
                   ' Conditions that no product meets open to an empty result.
                   IO.File.WriteAllText(file, """R404A"",38.0,-10.0,2.0,100.0,""Internal"",""Flare""" & vbCrLf)
                   ' The hand-written line gives refrigerant, Tc, Te, Sc, capacity, equalizer and
                   ' connection. At 100 kW no product fits, so the sheet stays empty while the
                   ' capacity box still shows 100.0.
                   Ui.ChoosingFile(Sub() form.mOpen.PerformClick(), file)
                   Assert.Equal("100.0", form.TXT_Ca.Text)
                   Assert.Null(form.FpSpread2.ActiveSheet.Cells(0, 0).Value)
                   ' Conditions typed as a user does come back after Initialization too.
                   Ui.Typing(form.TXT_Te, "-20")
                   ' These values go in through each box's inner text box and an Enter key, not
                   ' through Value, so Save must pick up values committed that way.
                   Ui.Typing(form.TXT_Sc, "3")
                   Ui.Typing(form.TXT_Ca, "3")
                   form.SelectBTN.PerformClick()
                   ' Otherwise the save dialog first asks before overwriting the earlier file.
                   IO.File.Delete(file)
                   Ui.ChoosingFile(Sub() form.mSave.PerformClick(), file)
                   form.mClear.PerformClick()
                   Ui.ChoosingFile(Sub() form.mOpen.PerformClick(), file)
                   Assert.Equal({"-20.0", "3.0", "3.0"}, {form.TXT_Te.Text, form.TXT_Sc.Text, form.TXT_Ca.Text})
                   ' For Te -20, Sc 3 and 3 kW, the reopened result is expected to start with
                   ' TXA-2H34.
                   Assert.Equal("TXA-2H34", form.FpSpread2.ActiveSheet.Cells(0, 0).Value)
               End Sub)
        ' The file is removed only after the UI thread has finished with it.
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub Save_WithoutAResultRefuses()
        Ui.Run(Sub()
                   Dim form As SelectForm = Ui.OpenSelection("en_US.UTF-8")
                   ' With no Select there is no result, so Save must show exactly one message box
                   ' with this text.
                   Assert.Equal({"There is no selection result !"}, Ui.Messages(Sub() form.mSave.PerformClick()))
               End Sub)
    End Sub

    <Fact>
    Public Sub Print_SavesTheAddressesAndPrintsTheSheet()
        ' PDF output is expected in a PDF folder under the user profile, and only a file written
        ' after this moment counts as this test's print.
        Dim pdfFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim before As DateTime = DateTime.Now
        Ui.Run(Sub()
                   Dim form As SelectForm = AfterSelect("ja_JP.UTF-8")
                   form.mPrint.PerformClick()
                   Dim dialog As frmPrint = MyProject.Forms.frmPrint
                   ' The print dialog must list a PDF printer and preselect it, so OK prints to a
                   ' file.
                   Assert.Contains("PDF", dialog.cmbPRTSET.Items.Cast(Of String))
                   Assert.Equal("PDF", dialog.cmbPRTSET.Text)
                   dialog.txtPrtTo0.Text = "Tanaka Reito"
                   dialog.txtPrtFrom1.Text = "03-1234-5678"
                   dialog.cmdOK.PerformClick()
                   Assert.True(dialog.IsDisposed)
                   ' The first dialog was disposed, so this click builds a new default instance.
                   ' Its fields still showing the entered texts shows the addresses were stored
                   ' outside the form.
                   form.mPrint.PerformClick()
                   Assert.Equal({"Tanaka Reito", "03-1234-5678"}, {MyProject.Forms.frmPrint.txtPrtTo0.Text, MyProject.Forms.frmPrint.txtPrtFrom1.Text})
               End Sub)
        Dim pdf As String = Nothing
        ' The PDF appears some time after printing, so the folder is polled up to 60 times at 500
        ' ms, about 30 s, for a file written no earlier than the test's start.
        For wait As Integer = 1 To 60
            pdf = If(Directory.Exists(pdfFolder), Directory.GetFiles(pdfFolder, "*.pdf").FirstOrDefault(Function(f) IO.File.GetLastWriteTime(f) >= before), Nothing)
            If pdf IsNot Nothing Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Assert.NotNull(pdf)
        ' A further pause gives the file time to be fully written before it is read.
        Threading.Thread.Sleep(500)
        ' An external PDF-to-text tool writes the text to standard output ("-" as the output
        ' file), which is read whole before the words are checked.
        Dim text As String = Process.Start(New ProcessStartInfo("pdftotext", """" & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd()
        Assert.Contains("FAX", text)
        Assert.Contains("Tanaka Reito", text)
        Assert.Contains("TXB-3N45", text)
        Assert.Contains("R404A", text)
    End Sub

    <Fact>
    Public Sub PrintProperties_ReturnsAndCancelCloses()
        Ui.Run(Sub()
                   Dim form As SelectForm = AfterSelect("en_US.UTF-8")
                   form.mPrint.PerformClick()
                   Dim dialog As frmPrint = MyProject.Forms.frmPrint
                   dialog.CmdProperties.PerformClick()
                   ' Properties must return with the dialog still shown, and Cancel then disposes
                   ' it.
                   Assert.True(dialog.Visible)
                   dialog.cmdCancel.PerformClick()
                   Assert.True(dialog.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub Close_ClosesTheSelectionScreen()
        Ui.Run(Sub()
                   Dim form As SelectForm = Ui.OpenSelection("en_US.UTF-8")
                   ' mEnd closes only the selection screen; the main menu that OpenSelection
                   ' showed stays visible.
                   form.mEnd.PerformClick()
                   Assert.True(form.IsDisposed)
                   Assert.True(MyProject.Forms.Main_Menu.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub Copy_PutsTheResultOnTheClipboard()
        Ui.Run(Sub()
                   Dim form As SelectForm = AfterSelect("en_US.UTF-8")
                   form.mCopy.PerformClick()
                   ' Rows are joined by CRLF and cells by tabs, so the first piece starts with the
                   ' first two candidates' models; 11 pieces are expected in all.
                   Dim lines As String() = Clipboard.GetText().Split({vbCrLf}, StringSplitOptions.None)
                   Assert.Equal(11, lines.Length)
                   Assert.StartsWith("TXB-3N45" & vbTab & "TXB-4Q46" & vbTab, lines(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub Initialization_PutsTheInputsBack()
        Ui.Run(Sub()
                   Dim form As SelectForm = AfterSelect("en_US.UTF-8")
                   ' Sc is changed first so that Initialization has an edited value to put back.
                   Ui.Typing(form.TXT_Sc, "3")
                   form.mClear.PerformClick()
                   ' After Initialization Tc is back at 38.0 and the rest at 0.0, so the liquid
                   ' temperature is 38.0 − 0.0 = 38.0 and the sheet is emptied.
                   Assert.Equal({"38.0", "0.0", "0.0", "0.0"}, {form.TXT_Tc.Text, form.TXT_Te.Text, form.TXT_Sc.Text, form.TXT_Ca.Text})
                   Assert.Equal("38.0", form.LBL_Ld_T.Text)
                   Assert.Null(form.FpSpread2.ActiveSheet.Cells(0, 0).Value)
               End Sub)
    End Sub

    <Theory>
    <InlineData("ja_JP.UTF-8", "使い方", "この製品は弊社温度式膨張弁を選択する為のソフトウェアです。")>
    <InlineData("en_US.UTF-8", "User 's guide", "This program is software for selecting Thermostatic Expansion Valve.")>
    Public Sub GuideAndVersion_OpenInTheChosenLanguage(ByVal lang As String, ByVal guideTitle As String, ByVal description As String)
        Ui.Run(Sub()
                   Dim form As SelectForm = Ui.OpenSelection(lang)
                   form.mUse.PerformClick()
                   ' The guide and version windows are default instances reached through
                   ' MyProject.Forms, and their texts follow the LANG given to OpenSelection.
                   Assert.True(MyProject.Forms.frmGuid.Visible)
                   Assert.Equal(guideTitle, MyProject.Forms.frmGuid.Text)
                   form.mVersion.PerformClick()
                   Assert.True(MyProject.Forms.frm_About.Visible)
                   Assert.Equal(description, MyProject.Forms.frm_About.lbDescription.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Enter_MovesToTheNextField()
        Ui.Run(Sub()
                   Dim form As SelectForm = Ui.OpenSelection("en_US.UTF-8")
                   form.TXT_Tc.Focus()
                   ' DoEvents lets the focus change take effect before the key arrives.
                   Application.DoEvents()
                   ' OnKeyDown is protected, so it is called through reflection on the form
                   ' itself; Enter must then move the focus from Tc to Te.
                   GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {New KeyEventArgs(Keys.Enter)})
                   Assert.True(form.TXT_Te.ContainsFocus)
               End Sub)
    End Sub
End Class

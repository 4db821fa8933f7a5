Imports FarPoint.Win.Spread

Public Class SelectionTests

    ''' <summary>Sets the conditions as the user does, R404A, Tc 38, Te -10, Sc 2 and the capacity, then presses Select.</summary>
    Private Shared Function SelectValves(ByVal form As SelectForm, ByVal capacity As Decimal) As List(Of String)
        ' Tc is not set and keeps the value the screen opens with.
        form.Cmb_Re.SelectedItem = "R404A"
        form.TXT_Te.Value = -10D
        form.TXT_Sc.Value = 2D
        form.TXT_Ca.Value = capacity
        ' The returned list holds the texts of any message boxes Select shows, and it is empty
        ' when candidates are listed.
        Return Ui.Messages(Sub() form.SelectBTN.PerformClick())
    End Function

    Private Shared Function Column(ByVal sheet As SheetView, ByVal index As Integer) As String()
        ' Reads rows 0 to 9 of one column. CStr turns an empty cell into Nothing, which the
        ' expected arrays use for rows with no entry.
        Return Enumerable.Range(0, 10).Select(Function(row) CStr(sheet.Cells(row, index).Value)).ToArray()
    End Function

    <Fact>
    Public Sub StandardType_OpensTheScreenWithTheRefrigerantsAndPressures()
        Ui.Run(Sub()
                   Dim form As SelectForm = Ui.OpenSelection("en_US.UTF-8")
                   Assert.True(form.Visible)
                   ' The eight refrigerants must appear in this order, with R22 preselected and
                   ' its pressures already shown.
                   Assert.Equal({"R22", "R134a", "R404A", "R407C", "R410A", "R448A", "R449A", "R407H"}, form.Cmb_Re.Items.Cast(Of String))
                   Assert.Equal("R22", form.Cmb_Re.Text)
                   Assert.Equal({"1.358", "0.388", "18.0", "0.970"}, {form.LBL_Pc_T.Text, form.LBL_Pe_T.Text, form.LBL_Ld_T.Text, form.LBL_Df_T.Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub Conditions_UpdateThePressuresAndLiquidTemperature()
        Ui.Run(Sub()
                   Dim form As SelectForm = Ui.OpenSelection("en_US.UTF-8")
                   form.Cmb_Re.SelectedItem = "R404A"
                   Dim pc As String = form.LBL_Pc_T.Text
                   ' Choosing R404A must move the condensing pressure away from the R22 value.
                   Assert.NotEqual("1.358", pc)
                   form.TXT_Tc.Value = 45D
                   ' Raising Tc must raise Pc, and setting Te to -10 must bring Pe below the
                   ' opening 0.388.
                   Assert.True(CDbl(form.LBL_Pc_T.Text) > CDbl(pc))
                   form.TXT_Te.Value = -10D
                   Assert.True(CDbl(form.LBL_Pe_T.Text) < 0.388)
                   form.TXT_Sc.Value = 5D
                   ' The liquid temperature is Tc minus Sc: 45 − 5 = 40.0.
                   Assert.Equal("40.0", form.LBL_Ld_T.Text)
                   form.TXT_Pd.Value = 0.2D
                   ' The differential is Pc − Pe − Pd to three decimals, and it is recomputed as
                   ' soon as Pd changes.
                   Assert.Equal((CDbl(form.LBL_Pc_T.Text) - CDbl(form.LBL_Pe_T.Text) - 0.2).ToString("0.000"), form.LBL_Df_T.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Select_ListsTheCandidatesWithTheirSubSizes()
        Ui.Run(Sub()
                   Dim form As SelectForm = Ui.OpenSelection("en_US.UTF-8")
                   Assert.Empty(SelectValves(form, 10D))
                   Dim sheet As SheetView = form.FpSpread2.ActiveSheet
                   ' Column 0 is the first candidate. Rows 0 to 5 hold the model, the kW with USRt
                   ' (8.34 / 3.516 ≈ 2.37), the percentage of the 10 kW asked (8.34 / 10 = 83.4),
                   ' refrigerant, equalizer and connection. Rows 6 to 8 hold sizes and row 9 is
                   ' empty.
                   Assert.Equal({"TXB-3N45", "8.34( 2.37USRt )", "83.4", "R404A", "Internal", "Flare", "( 1/2, 5/8 )", "( 3/8, 1/2 )", "( 1/2, 3/4 )", Nothing}, Column(sheet, 0))
                   ' For the second candidate only the model and the four size rows 6 to 9 are
                   ' checked.
                   Assert.Equal({"TXB-4Q46", "( 1/2, 3/4 )", "( 1/2, 5/8 )", "( 5/8, 3/4 )", "( 5/8, 7/8 )"}, Column(sheet, 1).Take(1).Concat(Column(sheet, 1).Skip(6)))
                   ' Only two candidates fit, so column 2 stays empty.
                   Assert.Null(sheet.Cells(0, 2).Value)
                   Assert.NotNull(form.Picture1.Image)
               End Sub)
    End Sub

    <Fact>
    Public Sub Select_WritesOneSubSizeAndNone()
        Ui.Run(Sub()
                   Dim form As SelectForm = Ui.OpenSelection("en_US.UTF-8")
                   SelectValves(form, 3D)
                   Dim sheet As SheetView = form.FpSpread2.ActiveSheet
                   Assert.Equal({"TXA-1Q24", "TXA-2H34"}, {sheet.Cells(0, 0).Value, sheet.Cells(0, 1).Value})
                   ' The first candidate has nothing in row 7, while the second fills row 7 and
                   ' leaves row 8 empty, so each column gets only as many size rows as its product
                   ' has.
                   Assert.Null(sheet.Cells(7, 0).Value)
                   Assert.Equal({"( 1/4, 1/2 )", Nothing}, {sheet.Cells(7, 1).Value, sheet.Cells(8, 1).Value})
               End Sub)
    End Sub

    <Fact>
    Public Sub Select_TakesUSRtAsKilowattsTimes3516()
        Ui.Run(Sub()
                   Dim form As SelectForm = Ui.OpenSelection("en_US.UTF-8")
                   ' With the USRt option the 3 entered stands for 3 × 3.516 = 10.548 kW, so
                   ' larger valves are listed than at 3 kW: 12.50 kW is 12.50 / 3.516 ≈ 3.56 USRt
                   ' and 12.50 / 10.548 ≈ 118.5 %.
                   form.CaOpt_1.Checked = True
                   SelectValves(form, 3D)
                   Assert.Equal("USRt", form.LBL_Ca_Ut.Text)
                   Dim sheet As SheetView = form.FpSpread2.ActiveSheet
                   Assert.Equal({"TXB-4Q46", "TXC-5H57"}, {sheet.Cells(0, 0).Value, sheet.Cells(0, 1).Value})
                   Assert.Equal("12.50( 3.56USRt )", sheet.Cells(1, 0).Value)
                   Assert.Equal("118.5", sheet.Cells(2, 0).Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub Select_ExternalEqualizerAndWeldingInJapanese()
        Ui.Run(Sub()
                   Dim form As SelectForm = Ui.OpenSelection("ja_JP.UTF-8")
                   ' The equalizer and connection are chosen by their Japanese items, and the
                   ' expected model shows E where the internal type has a hyphen.
                   form.cmb_Et.SelectedItem = "外部均圧"
                   form.cmb_Ct.SelectedItem = "溶接"
                   SelectValves(form, 10D)
                   Dim sheet As SheetView = form.FpSpread2.ActiveSheet
                   Assert.Equal({"TXBE3N45", "外部均圧", "溶接"}, {sheet.Cells(0, 0).Value, sheet.Cells(4, 0).Value, sheet.Cells(5, 0).Value})
               End Sub)
    End Sub

    <Fact>
    Public Sub Select_WithZeroCapacityAsksForIt()
        Ui.Run(Sub()
                   Dim form As SelectForm = Ui.OpenSelection("en_US.UTF-8")
                   ' A zero capacity stops Select with one message and leaves the sheet empty.
                   Assert.Equal({"Please input the System cooling capacity."}, SelectValves(form, 0D))
                   Assert.Null(form.FpSpread2.ActiveSheet.Cells(0, 0).Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub Select_WithNoFittingProductSaysSo()
        Ui.Run(Sub()
                   Dim form As SelectForm = Ui.OpenSelection("en_US.UTF-8")
                   ' At 100 kW no product fits, so Select shows one message and lists nothing.
                   Assert.Equal({"Sorry, There is no product that satisfies the input condition."}, SelectValves(form, 100D))
                   Assert.Null(form.FpSpread2.ActiveSheet.Cells(0, 0).Value)
               End Sub)
    End Sub
End Class

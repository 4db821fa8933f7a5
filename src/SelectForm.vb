' Designer-generated part of a Windows Forms form that holds a component container, two sets of
' row-position fields, stored temperature inputs, per-refrigerant heat constants and slider
' temperature limits. The constructor builds the controls through InitializeComponent, and Dispose
' frees the container before the base form.
Imports System.Drawing.Printing
Imports System.Math
Imports FarPoint.Win.Spread.CellType
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SelectForm
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Private Tc_RowPos_1 As Integer    '検索値
    Private Te_RowPos_1 As Integer
    Private Hc_RowPos_1 As Integer
    Private Ld_RowPos_1 As Integer
    '
    Private Tc_RowPos_2 As Integer    '基準値③
    Private Te_RowPos_2 As Integer
    Private Hc_RowPos_2 As Integer
    Private Ld_RowPos_2 As Integer

    Private Fix_Pc_T As Double     '凝縮器温度の入力値　当関数向け
    Private Fix_Pe_T As Double     '蒸発器温度の入力値　当関数向け
    Private Fix_T As Double        '比較の為の基準値を入力値より取得
    Private Fix_Sc As Double       '過冷却度の未到達度を算出する為の値

    Private Const HeatR134a As Double = 4.0
    Private Const HeatR22 As Double = 3.5
    Private Const HeatR407C As Double = 3.5
    Private Const HeatR410A As Double = 3.5
    ''' <summary>
    ''' Unlike its neighbours this is a variable, not a constant, so it reads 0.0 until assigned.
    ''' </summary>
    Private HeatR404A As Double
    Private Const HeatR448A As Double = 3.5  'R448Aの概算値
    Private Const HeatR449A As Double = 3.5  'R449Aの概算値
    Private Const HeatR407H As Double = 3.5    'R407Hの概算値

    Private PauseTime, StartTime As Object    'ソースが複数の時用

    ''' <summary>
    ''' The lower and upper limits span a 30-degree setting range.
    ''' </summary>
    Private Const SliderMinimum As Double = 20.0         '設定温度の下限
    Private Const SliderMaximum As Double = 50.0         '設定温度の上限

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base form dispose even if freeing the components throws.
        Try
            ' The container is Nothing when the designer created no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

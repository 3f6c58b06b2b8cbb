' Designer-generated half of a form class built on the DotNetBar OfficeForm. It releases the
' designer's component container when the form is disposed. It declares the form's timer, buttons,
' menu, tooltip, panels and text box as event-bound fields. It also declares state fields for
' chart, print, user and point records, plus a user32 key-state import.
Imports System.Runtime.InteropServices  'DllImportAttribute
Imports cspControls.Common.View   '화면제어 생성자
Imports FarPoint.Win.Spread.CellType  '팍스브레드
Imports System.IO  '파일입출력
Imports DevComponents.Editors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCareMain
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base class Dispose run even if disposing the component container
        ' throws.
        Try
            ' Components are released only on an explicit Dispose (disposing True), not from the
            ' finalizer, and only when the designer created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tmrLog As Timer
    Friend WithEvents btnPrtSet As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnPgSet As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFormList As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFormAdd As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnDataTranse As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ctmsBatch As ContextMenuStrip
    Friend WithEvents 거래처변환 As ToolStripMenuItem
    Friend WithEvents tt As ToolTip
    Friend WithEvents btnPSunapDel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Splitter1 As Splitter
    Friend WithEvents Panel2 As Panel
    Friend WithEvents gbTongJang As cspControls.Common.View.GroupPanel
    Friend WithEvents GroupPanel2 As cspControls.Common.View.GroupPanel
    Friend WithEvents GroupPanel3 As cspControls.Common.View.GroupPanel
    Friend WithEvents GroupPanel4 As cspControls.Common.View.GroupPanel
    Friend WithEvents txtBigo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GroupPanel1 As cspControls.Common.View.GroupPanel

    ''' <summary>
    ''' GetAsyncKeyState returns a Short whose high bit is set while the key is down, so that state
    ''' reads as a negative value in VB.
    ''' </summary>
    Private Declare Function GetAsyncKeyState Lib "user32" (ByVal vkey As Integer) As Short

    Dim _chartInfo As modCareList.snChartInfoRecord
    Dim _printRecord As modCareList.PrintRecord
    Dim _printRecordCare As modCareList.PrintRecordCare

    Dim _currentUser As cspVarSetup.clsVarSetup.userRecord

    Dim DeRow As Integer

    Dim ijR As modCareList.InjukRecord

    Dim svPoint As Point
    Dim mousePoint As Point

End Class

' Holds the designer half of the form: it declares the form's controls and a few private state
' fields, and overrides Dispose so the component container is released before the base form.
' Controls are declared WithEvents so handlers can bind to them with Handles clauses.
Imports cspControls.SelectButton
Imports cspModComSpread.ComSpread

Imports cspVarSetup.clsVarSetup
Imports cspModCommon.CommonModule
Imports cspModComSpread
Imports cspVarSetup
Imports DevComponents.DotNetBar
Imports System.Data.OleDb
Imports DevComponents.Editors.DateTimeAdv
Imports cspDrawPrint.DrawPrint
Imports cspDrawPrint

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCareInformation
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally ensures the base form is disposed even if releasing the components throws.
        Try
            ' Components are released only on an explicit Dispose, where disposing is True, and
            ' only if the container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmbKind As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtpYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbSub As DevComponents.DotNetBar.LabelX
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ctms As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 삭제 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 선택추가 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 이전입원수납 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmbVender As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkDay As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents sprBohoja As FarPoint.Win.Spread.FpSpread
    ''' <summary>
    ''' The sheet view has its own field, so code can address that sheet without going through the
    ''' spread control.
    ''' </summary>
    Friend WithEvents sprBohoja_Sheet1 As FarPoint.Win.Spread.SheetView

    ''' <summary>
    ''' This field is Friend, so any code in the assembly can assign it.
    ''' </summary>
    Friend pUsrR As userRecord

    ''' <summary>
    ''' Boolean and Integer fields start as False and 0 until they are assigned.
    ''' </summary>
    Private FormLoadChk As Boolean

    Private DeRow As Integer
    Private Change As Boolean

End Class

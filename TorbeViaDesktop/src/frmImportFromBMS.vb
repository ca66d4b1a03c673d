' Designer-side half of a form that imports data into grids, organised by category: product
' groups, products, object groups, objects, stores, opening product and debt balances, employees,
' nations, provinces, districts, other income and outcome, and banks. The form has a file text box
' with browse, import, export and close buttons, a tab control whose tab pages and grids share
' each category's name, and an Infragistics progress bar. Dispose releases the designer's
' component container before the base form cleans itself up. The class also declares two
' vowel-named string constants and a thread and a dataset field.
Option Explicit On

Imports Microsoft.Office.Interop.Excel
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports TorbeVia.Model
Imports System.Drawing.Printing
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmImportFromBMS
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if releasing the components throws.
        Try
            ' Components are released only on an explicit Dispose call, not during finalization,
            ' and only when the designer actually created the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base form disposes its child controls and window handle, so this call must come
            ' last.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtFile As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnImports As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnExport As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnclose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnBrown As Infragistics.Win.Misc.UltraButton
    ''' <summary>
    ''' Each TabPage below has a same-named UltraGrid field, for example Product and GridProduct.
    ''' </summary>
    Friend WithEvents TabGrid As System.Windows.Forms.TabControl
    Friend WithEvents GroupProduct As System.Windows.Forms.TabPage
    Friend WithEvents Product As System.Windows.Forms.TabPage
    Friend WithEvents GroupObject As System.Windows.Forms.TabPage
    Friend WithEvents Objects As System.Windows.Forms.TabPage
    Friend WithEvents Store As System.Windows.Forms.TabPage
    Friend WithEvents BeginProduct As System.Windows.Forms.TabPage
    Friend WithEvents BeginDebt As System.Windows.Forms.TabPage
    Friend WithEvents Employee As System.Windows.Forms.TabPage
    Friend WithEvents Nation As System.Windows.Forms.TabPage
    Friend WithEvents Province As System.Windows.Forms.TabPage
    Friend WithEvents District As System.Windows.Forms.TabPage
    Friend WithEvents OtherIncome As System.Windows.Forms.TabPage
    Friend WithEvents OtherOutcome As System.Windows.Forms.TabPage
    Friend WithEvents GridGroupProduct As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridProduct As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridGroupObject As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridObject As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridStore As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridProductBegin As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridObjectBegin As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridEmployee As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridNation As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridProvince As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridDistrict As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridOtherIncome As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridOtherOutcome As Infragistics.Win.UltraWinGrid.UltraGrid
    ''' <summary>
    ''' Banks and GridBank are declared apart from the other category tabs and grids.
    ''' </summary>
    Friend WithEvents Banks As System.Windows.Forms.TabPage
    Friend WithEvents GridBank As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents PB As Infragistics.Win.UltraWinProgressBar.UltraProgressBar

    Private th As Thread

    ''' <summary>
    ''' UVowels holds Vietnamese vowels carrying a tone or shape mark (á, ă, ắ…), plus đ, as
    ''' precomposed Unicode characters, lowercase first and then the same set in uppercase; unmarked
    ''' a, e, i, o, u and y are not included.
    ''' </summary>
    Const UVowels = "áàảãạăắằẳẵặâấầẩẫậéèẻẽẹêếềểễệíìỉĩịóòỏõọôốồổỗộơớờởỡợúùủũụưứừửữựýỳỷỹỵđÁÀẢÃẠĂẮẰẲẴẶÂẤẦẨẪẬÉÈẺẼẸÊẾỀỂỄỆÍÌỈĨỊÓÒỎÕỌÔỐỒỔỖỘƠỚỜỞỠỢÚÙỦŨỤƯỨỪỬỮỰÝỲỶỸỴĐ"
    ''' <summary>
    ''' One character of this string is inserted through ChrW rather than written in the literal.
    ''' </summary>
    Const Vowels = "¸µ¶·¹¨¾»¼½Æ©ÊÇÈÉËÐÌÎÏÑªÕÒÓÔÖÝ×ØÜÞãßáâä«èåæçé¬íêëìîóïñòô" & ChrW(&HAD) & "øõö÷ùýúûüþ®¸µ¶·¹¡¡¡¡¡¡¢¢¢¢¢¢ÐÌÎÏÑ££££££Ý×ØÜÞãßáâä¤¤¤¤¤¤¥¥¥¥¥¥óïñòô¦¦¦¦¦¦ýúûüþ§"
    Dim ds As DataSet
End Class

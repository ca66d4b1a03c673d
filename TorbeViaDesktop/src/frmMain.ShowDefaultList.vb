' Opens or raises the window chosen by a numeric list code on the main form. ShowDefault_i_List
' maps each code to one form class and, for most codes, to a rights number handed to
' CheckSecurity; the branch goes on only when that call returns True. It then passes a string key
' to CheckExistFormShow. If that returns a form, the form is brought to the front; if it returns
' Nothing, a new instance is built and passed to ShowForm. Several codes lead to the same form,
' and a code with no Case does nothing.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinTabbedMdi
Imports InfProvider
Imports TorbeVia.Ulti


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The Integer code is compared against string Case labels, which compiles only with loose
    ''' typing; the two sides are compared as numbers, so i_List = 87 selects Case "87". There is no
    ''' Case Else, so a code not listed, such as 1 or 50, passes through the Select and the method
    ''' returns without opening anything.
    ''' </summary>
    Private Sub ShowDefault_i_List(ByVal i_List As Integer)
        ' Starts False and is passed as CheckSecurity's second argument by every guarded case
        ' numbered below 61; the guarded cases from 61 upward pass Add in that position instead.
        Dim IsSecurity As Boolean = False
        ' Receives whatever CheckExistFormShow returns. In most cases it is then overwritten with
        ' the new instance before ShowForm, but nothing reads it after the Select.
        Dim frm As Form
        Select Case i_List
            ' Code 87 has no CheckSecurity guard, so frmTotal is opened whatever the rights. The
            ' same unguarded pattern is used for codes 30, 31, 34, 37, 85 and 86.
            Case "87"
                ' The lookup comes before construction, so a repeated request raises the form that
                ' came back rather than building another one; only a Nothing result leads to a new
                ' instance.
                frm = CheckExistFormShow("frmTotal")
                If frm IsNot Nothing Then
                    frm.BringToFront()
                Else
                    ' The local has the same name as its class, which VB allows. In this case and
                    ' the next few, the new form goes into its own local rather than frm, so frm
                    ' stays Nothing on this path.
                    Dim frmTotal As New frmTotal()
                    ShowForm(frmTotal)
                End If
            ' Three codes share one branch: 12, 38 or 39 each require right 54 and lead to
            ' frmReportOfStore.
            Case "12", "38", "39"
                ' When CheckSecurity returns False the whole branch is skipped, so neither the
                ' lookup nor the construction runs for this code.
                If CheckSecurity(54, IsSecurity) Then
                    frm = CheckExistFormShow("frmReportOfStore")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        Dim frmReportOfStore As New frmReportOfStore()
                        ShowForm(frmReportOfStore)
                    End If
                End If
            ' Code 8 uses right 40, the "FrmTransfer" key and the FrmTransfer class, exactly as
            ' code 66 does further down. The two differ only in the second argument given to
            ' CheckSecurity.
            Case "8"
                If CheckSecurity(40, IsSecurity) Then
                    frm = CheckExistFormShow("FrmTransfer")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        Dim FrmTransfer As New FrmTransfer()
                        ShowForm(FrmTransfer)
                    End If
                End If
            ' Code 9 mirrors code 67: right 65, key "FrmOtherImport", class FrmOtherImport.
            Case "9"
                If CheckSecurity(65, IsSecurity) Then
                    frm = CheckExistFormShow("FrmOtherImport")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        Dim FrmOtherImport As New FrmOtherImport()
                        ShowForm(FrmOtherImport)
                    End If
                End If

            ' Code 10 mirrors code 68, both using right 66 with FrmOtherOrder.
            Case "10"
                If CheckSecurity(66, IsSecurity) Then
                    frm = CheckExistFormShow("FrmOtherOrder")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        Dim FrmOtherOrder As New FrmOtherOrder()
                        ShowForm(FrmOtherOrder)
                    End If
                End If
            ' Code 11 mirrors code 69, both using right 41 with FrmCheckStore.
            Case "11"
                If CheckSecurity(41, IsSecurity) Then
                    frm = CheckExistFormShow("FrmCheckStore")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        Dim FrmCheckStore As New FrmCheckStore()
                        ShowForm(FrmCheckStore)
                    End If
                End If
            ' Code 13 mirrors code 70, both using right 35 with FrmPurchaseImport.
            Case "13"
                If CheckSecurity(35, IsSecurity) Then
                    frm = CheckExistFormShow("FrmPurchaseImport")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        Dim FrmPurchaseImport As New FrmPurchaseImport()
                        ShowForm(FrmPurchaseImport)
                    End If
                End If
            ' Codes 14 and 43 share right 36 and FrmImports. No code from 61 upward leads to this
            ' form.
            Case "14", "43"
                If CheckSecurity(36, IsSecurity) Then
                    frm = CheckExistFormShow("FrmImports")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        Dim FrmImports As New FrmImports()
                        ShowForm(FrmImports)
                    End If
                End If
            ' Codes 15 and 40 reach frmReportOfOrder under right 55, and so does code 77 in its
            ' own Case block further down.
            Case "15", "40"
                If CheckSecurity(55, IsSecurity) Then
                    frm = CheckExistFormShow("frmReportOfOrder")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        Dim frmReportOfOrder As New frmReportOfOrder()
                        ShowForm(frmReportOfOrder)
                    End If
                End If
            ' From here on, the new instance is stored in frm itself instead of a separate local.
            ' The effect is the same, since frm is Nothing at that point and is only handed to
            ' ShowForm.
            Case "16"
                If CheckSecurity(37, IsSecurity) Then
                    frm = CheckExistFormShow("frmOrderReturns")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New frmOrderReturns()
                        ShowForm(frm)
                    End If
                End If
            ' The labels are listed as 17, 48, 44. Their order within one Case does not change
            ' matching, and all three need right 38 and open FrmOutcome.
            Case "17", "48", "44"
                If CheckSecurity(38, IsSecurity) Then
                    frm = CheckExistFormShow("FrmOutcome")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New FrmOutcome()
                        ShowForm(frm)
                    End If
                End If
            ' Code 18 mirrors code 74, both using right 29 with FrmPurchaseOrder.
            Case "18"
                If CheckSecurity(29, IsSecurity) Then
                    frm = CheckExistFormShow("FrmPurchaseOrder")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New FrmPurchaseOrder()
                        ShowForm(frm)
                    End If
                End If
            ' Codes 19 and 41 share right 30 and FrmOrder.
            Case "19", "41"
                If CheckSecurity(30, IsSecurity) Then
                    frm = CheckExistFormShow("FrmOrder")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New FrmOrder()
                        ShowForm(frm)
                    End If
                End If
            ' Code 20 mirrors code 75, both using right 31 with frmImportReturns.
            Case "20"
                If CheckSecurity(31, IsSecurity) Then
                    frm = CheckExistFormShow("frmImportReturns")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New frmImportReturns()
                        ShowForm(frm)
                    End If
                End If
            ' Codes 21, 42 and 49 share right 32 and FrmIncome.
            Case "21", "42", "49"
                If CheckSecurity(32, IsSecurity) Then
                    frm = CheckExistFormShow("FrmIncome")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New FrmIncome()
                        ShowForm(frm)
                    End If
                End If
            ' Code 22 mirrors code 78, both using right 27 with FrmEmployee.
            Case "22"
                If CheckSecurity(27, IsSecurity) Then
                    frm = CheckExistFormShow("FrmEmployee")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New FrmEmployee()
                        ShowForm(frm)
                    End If
                End If
            ' Code 23 is the only code that leads to frmNewWorkers, under right 63.
            Case "23"
                If CheckSecurity(63, IsSecurity) Then
                    frm = CheckExistFormShow("frmNewWorkers")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New frmNewWorkers()
                        ShowForm(frm)
                    End If
                End If
            ' Codes 24 and 46 share right 64 and frmSalary.
            Case "24", "46"
                If CheckSecurity(64, IsSecurity) Then
                    frm = CheckExistFormShow("frmSalary")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New frmSalary()
                        ShowForm(frm)
                    End If
                End If
            ' Code 25 leads to frmReportOfImport under right 56. Codes 72 and 80 do the same in
            ' separate Case blocks whose bodies differ only in the second argument to
            ' CheckSecurity.
            Case "25"
                If CheckSecurity(56, IsSecurity) Then
                    frm = CheckExistFormShow("frmReportOfImport")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New frmReportOfImport()
                        ShowForm(frm)
                    End If
                End If
            ' Code 26 mirrors code 81, both using right 67 with frmReportOfEmployee. Code 79
            ' checks the same right 67 but opens FrmReportOfEmployeeSale, so this one right gates
            ' two different forms.
            Case "26"
                If CheckSecurity(67, IsSecurity) Then
                    frm = CheckExistFormShow("frmReportOfEmployee")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New frmReportOfEmployee()
                        ShowForm(frm)
                    End If
                End If
            ' Codes 29 and 47 share right 44 and FrmGroupUser; code 84 reaches the same form
            ' further down.
            Case "29", "47"
                If CheckSecurity(44, IsSecurity) Then
                    frm = CheckExistFormShow("FrmGroupUser")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New FrmGroupUser()
                        ShowForm(frm)
                    End If
                End If
            ' Code 30 opens FrmFuncRight without any CheckSecurity call, exactly as code 85 does.
            Case "30"
                frm = CheckExistFormShow("FrmFuncRight")
                If frm IsNot Nothing Then
                    frm.BringToFront()
                Else
                    frm = New FrmFuncRight()
                    ShowForm(frm)
                End If
            ' Code 31 opens FrmEvent without any CheckSecurity call, exactly as code 86 does.
            Case "31"
                frm = CheckExistFormShow("FrmEvent")
                If frm IsNot Nothing Then
                    frm.BringToFront()
                Else
                    frm = New FrmEvent()
                    ShowForm(frm)
                End If
            ' Codes 32 and 35 share right 11 and FrmObject.
            Case "32", "35"
                If CheckSecurity(11, IsSecurity) Then
                    frm = CheckExistFormShow("FrmObject")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New FrmObject()
                        ShowForm(frm)
                    End If
                End If
            ' Codes 33 and 36 share right 10 and FrmProduct.
            Case "33", "36"
                If CheckSecurity(10, IsSecurity) Then
                    frm = CheckExistFormShow("FrmProduct")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New FrmProduct()
                        ShowForm(frm)
                    End If
                End If
            ' Codes 34 and 37 open FrmProductInstock without any rights check, and no other code
            ' leads to this form.
            Case "34", "37"
                frm = CheckExistFormShow("FrmProductInstock")
                If frm IsNot Nothing Then
                    frm.BringToFront()
                Else
                    frm = New FrmProductInstock()
                    ShowForm(frm)
                End If
            ' From this case onward every guarded branch passes Add as CheckSecurity's second
            ' argument. Code 61 is the only code that leads to FrmObjectGroup, under right 26.
            Case "61"
                If CheckSecurity(26, Add) Then
                    frm = CheckExistFormShow("FrmObjectGroup")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New FrmObjectGroup()
                        ShowForm(frm)
                    End If
                End If
            ' Code 62 is the only code that leads to FrmBeginDebt, under right 52.
            Case "62"
                If CheckSecurity(52, Add) Then
                    frm = CheckExistFormShow("FrmBeginDebt")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New FrmBeginDebt()
                        ShowForm(frm)
                    End If
                End If
            ' Code 63 is the only code that leads to FrmStore, under right 12.
            Case "63"
                If CheckSecurity(12, Add) Then
                    frm = CheckExistFormShow("FrmStore")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New FrmStore()
                        ShowForm(frm)
                    End If
                End If
            ' Code 64 is the only code that leads to FrmBank, under right 23.
            Case "64"
                If CheckSecurity(23, Add) Then
                    frm = CheckExistFormShow("FrmBank")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New FrmBank()
                        ShowForm(frm)
                    End If
                End If
            ' Code 65 is the only code that leads to frmPricelevel, under right 68.
            Case "65"
                If CheckSecurity(68, Add) Then
                    frm = CheckExistFormShow("frmPricelevel")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New frmPricelevel()
                        ShowForm(frm)
                    End If
                End If
            ' Code 66 repeats code 8's right, key and class; only the second CheckSecurity
            ' argument differs.
            Case "66"
                If CheckSecurity(40, Add) Then
                    frm = CheckExistFormShow("FrmTransfer")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New FrmTransfer()
                        ShowForm(frm)
                    End If
                End If
            ' Code 67 repeats code 9 with the Add argument.
            Case "67"
                If CheckSecurity(65, Add) Then
                    frm = CheckExistFormShow("FrmOtherImport")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New FrmOtherImport()
                        ShowForm(frm)
                    End If
                End If
            ' Code 68 repeats code 10 with the Add argument.
            Case "68"
                If CheckSecurity(66, Add) Then
                    frm = CheckExistFormShow("FrmOtherOrder")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New FrmOtherOrder()
                        ShowForm(frm)
                    End If
                End If
            ' Code 69 repeats code 11 with the Add argument.
            Case "69"
                If CheckSecurity(41, Add) Then
                    frm = CheckExistFormShow("FrmCheckStore")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New FrmCheckStore()
                        ShowForm(frm)
                    End If
                End If
            ' Code 70 repeats code 13 with the Add argument.
            Case "70"
                If CheckSecurity(35, Add) Then
                    frm = CheckExistFormShow("FrmPurchaseImport")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New FrmPurchaseImport()
                        ShowForm(frm)
                    End If
                End If
            ' Code 71 repeats code 16's right 37 and frmOrderReturns with the Add argument.
            Case "71"
                If CheckSecurity(37, Add) Then
                    frm = CheckExistFormShow("frmOrderReturns")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New frmOrderReturns()
                        ShowForm(frm)
                    End If
                End If
            ' Codes 72 and 80 both repeat code 25's right 56 and frmReportOfImport.
            Case "72"
                If CheckSecurity(56, Add) Then
                    frm = CheckExistFormShow("frmReportOfImport")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        ' New without parentheses calls the same parameterless constructor as New
                        ' frmReportOfImport().
                        frm = New frmReportOfImport
                        ShowForm(frm)
                    End If
                End If
            ' Code 73 is the only code that leads to FrmQuote, under right 28.
            Case "73"
                If CheckSecurity(28, Add) Then
                    frm = CheckExistFormShow("FrmQuote")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New FrmQuote()
                        ShowForm(frm)
                    End If
                End If
            ' Code 74 repeats code 18 with the Add argument.
            Case "74"
                If CheckSecurity(29, Add) Then
                    frm = CheckExistFormShow("FrmPurchaseOrder")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New FrmPurchaseOrder()
                        ShowForm(frm)
                    End If
                End If
            ' Code 75 repeats code 20 with the Add argument.
            Case "75"
                If CheckSecurity(31, Add) Then
                    frm = CheckExistFormShow("frmImportReturns")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New frmImportReturns()
                        ShowForm(frm)
                    End If
                End If
            ' Code 76 is the only code that leads to frmOrderTotal, under right 69.
            Case "76"
                If CheckSecurity(69, Add) Then
                    frm = CheckExistFormShow("frmOrderTotal")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New frmOrderTotal()
                        ShowForm(frm)
                    End If
                End If
            ' Code 77 joins codes 15 and 40 on frmReportOfOrder under right 55.
            Case "77"
                If CheckSecurity(55, Add) Then
                    frm = CheckExistFormShow("frmReportOfOrder")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New frmReportOfOrder
                        ShowForm(frm)
                    End If
                End If
            ' Code 78 repeats code 22 with the Add argument.
            Case "78"
                If CheckSecurity(27, Add) Then
                    frm = CheckExistFormShow("FrmEmployee")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New FrmEmployee()
                        ShowForm(frm)
                    End If
                End If
            ' Code 79 uses right 67, the same right as codes 26 and 81, yet opens
            ' FrmReportOfEmployeeSale. A user who passes one of these checks would pass all three,
            ' provided CheckSecurity gives the same answer for both second arguments.
            Case "79"
                If CheckSecurity(67, Add) Then
                    frm = CheckExistFormShow("FrmReportOfEmployeeSale")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New FrmReportOfEmployeeSale()
                        ShowForm(frm)
                    End If
                End If
            ' Code 80 is a third entry for frmReportOfImport under right 56, with a body identical
            ' to code 72's.
            Case "80"
                If CheckSecurity(56, Add) Then
                    frm = CheckExistFormShow("frmReportOfImport")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New frmReportOfImport
                        ShowForm(frm)
                    End If
                End If
            ' Code 81 repeats code 26 with the Add argument.
            Case "81"
                If CheckSecurity(67, Add) Then
                    frm = CheckExistFormShow("frmReportOfEmployee")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New frmReportOfEmployee
                        ShowForm(frm)
                    End If
                End If
            ' Code 82 is the only code that leads to frmReportOfIncomeOutcome, under right 58.
            Case "82"
                If CheckSecurity(58, Add) Then
                    frm = CheckExistFormShow("frmReportOfIncomeOutcome")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New frmReportOfIncomeOutcome()
                        ShowForm(frm)
                    End If
                End If

            ' Code 83 is the only code that leads to frmReportOfTotal, under right 59.
            Case "83"
                If CheckSecurity(59, Add) Then
                    frm = CheckExistFormShow("frmReportOfTotal")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New frmReportOfTotal()
                        ShowForm(frm)
                    End If
                End If
            ' Code 84 repeats the FrmGroupUser branch of codes 29 and 47 under right 44, with the
            ' Add argument.
            Case "84"
                If CheckSecurity(44, Add) Then
                    frm = CheckExistFormShow("FrmGroupUser")
                    If frm IsNot Nothing Then
                        frm.BringToFront()
                    Else
                        frm = New FrmGroupUser()
                        ShowForm(frm)
                    End If
                End If
            ' Code 85 matches code 30 line for line, with no rights check.
            Case "85"
                frm = CheckExistFormShow("FrmFuncRight")
                If frm IsNot Nothing Then
                    frm.BringToFront()
                Else
                    frm = New FrmFuncRight()
                    ShowForm(frm)
                End If
            ' Code 86 matches code 31 line for line, with no rights check. It is the last Case, so
            ' any higher code, such as 88, falls through and opens nothing.
            Case "86"
                frm = CheckExistFormShow("FrmEvent")
                If frm IsNot Nothing Then
                    frm.BringToFront()
                Else
                    frm = New FrmEvent()
                    ShowForm(frm)
                End If
        End Select
    End Sub

End Class

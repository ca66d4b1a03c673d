Imports TorbeVia.BLL
''' <summary>
''' The list of units (ls_Units): the units used by the products are added first; add, edit and
''' delete through its entry form.
''' </summary>
Public Class frmUnits
    Inherits FrmListBase
    ''' <summary>
    ''' Declared WithEvents so that any _errorRaise from BProduct reaches b__errorRaise and is shown
    ''' as a message box.
    ''' </summary>
    Private WithEvents b As New BProduct

    Public Sub New()
        MyBase.New()
        Me.Name = "frmUnits"
        Me.Text = "DANH SÁCH ĐƠN VỊ TÍNH"
        FuncID = 10
    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Function GetList() As DataTable
        ' Runs on every load or refresh of the list, not once. The grid is therefore always read
        ' after this sync call has completed.
        b.InserUnitfromProducts()
        Return b.getListUnits()
    End Function
    Protected Overrides Function AddItem() As String
        Return New FrmNewUnits().ShowDialog(False)
    End Function
    ''' <summary>
    ''' Compares each row's s_ID as text with ID. If no row matches, SetInfo is never called and the
    ''' form opens empty. If several rows match, the last one wins. A null name or note becomes an
    ''' empty string, and a null Ordinal becomes 0.
    ''' </summary>
    Protected Overrides Function EditItem(ByVal ID As String) As String
        Dim f As New FrmNewUnits
        For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In Grid.Rows
            If r.Cells("s_ID").Value.ToString = ID Then f.SetInfo(ID, IsNull(r.Cells("s_Name").Value, ""), IsNull(r.Cells("Note").Value, ""), IsNull(r.Cells("Ordinal").Value, 0))
        Next
        Return f.ShowDialog(True)
    End Function
    Protected Overrides Function DeleteItem(ByVal ID As String) As Boolean
        Return b.DelUnit(ID)
    End Function

    ''' <summary>Adds or edits a unit: name and note.</summary>
    Private Class FrmNewUnits
        Inherits FrmNewItemBase
        Private b As New BProduct
        ''' <summary>
        ''' Carries the row's ordinal from SetInfo through to InserUnit, so an edit keeps its
        ''' position. A new unit saves 0.
        ''' </summary>
        Private iOrdinal As Integer = 0

        Public Sub New()
            MyBase.New()
            Me.Name = "FrmNewUnits"
            Me.Text = "ĐƠN VỊ TÍNH"
            FuncID = 10
            AddField("Tên", "s_Name")
            AddField("Ghi chú", "s_Note")
        End Sub

        ''' <summary>
        ''' Must be called before ShowDialog. The sID it sets is what SaveItem passes to both
        ''' CheckDupUnit and InserUnit.
        ''' </summary>
        Public Sub SetInfo(ByVal ID As String, ByVal Name As String, ByVal Note As String, ByVal Ordinal As Integer)
            sID = ID
            Fld("s_Name") = Name
            Fld("s_Note") = Note
            iOrdinal = Ordinal
        End Sub

        ''' <summary>
        ''' Returns an empty string on every failure (missing name, duplicate name, failed insert)
        ''' and the saved name on success.
        ''' </summary>
        Protected Overrides Function SaveItem() As String
            If Not Required("s_Name", "tên") Then Return ""
            ' The duplicate check runs before any write, so a taken name stops the save with a
            ' message and nothing is stored.
            If b.CheckDupUnit(sID, Fld("s_Name")) Then
                ShowMsg("Đơn vị tính đã tồn tại!", m_MsgCaption)
                Return ""
            End If
            If Not b.InserUnit(sID, Fld("s_Name"), iOrdinal, Fld("s_Note")) Then Return ""
            Return Fld("s_Name")
        End Function
    End Class
End Class

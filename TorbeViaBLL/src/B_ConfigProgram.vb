Imports System.Data.SqlClient
Imports TorbeVia.DAL
Imports TorbeVia.Model

''' <summary>
''' Program settings over one DAL_ConfigProgram: the tblConfig row, the lists its combos offer,
''' and the small setting tables beside it (tblFormatCurr number formats per screen, tblConfigReport
''' printed copies, tblColBar barcode label fields, tblSoHieuVNPT e-invoice series, tblTaxNo the
''' tax code one character per box).
''' </summary>
Public Class B_ConfigProgram
    Private WithEvents cls As New DAL_ConfigProgram
    Public Event _errorRaise(ByVal messege As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub

    Public Function getInfo() As MConfigProgram
        Return cls.getInfo()
    End Function
    Public Function UPDATEDB(ByVal m As MConfigProgram) As Boolean
        Return cls.UPDATEDB(m)
    End Function

    ''' <summary>False while tblConfig still lacks a column for some setting (the database needs upgrading).</summary>
    Public ReadOnly Property CheckUpdate() As Boolean
        Get
            Dim dt As DataTable = cls.getTableSQL("Select top 1 * from tblConfig")
            If dt Is Nothing Then Return False
            For Each p As Reflection.PropertyInfo In GetType(MConfigProgram).GetProperties()
                If Not dt.Columns.Contains(p.Name) Then Return False
            Next
            Return True
        End Get
    End Property

    ''' <summary>The system currency may change only while no sale or purchase has been recorded.</summary>
    Public Function getisChangeCurr(ByVal Cur As String) As Boolean
        Dim dt As DataTable = cls.getTableSQL("Select (Select count(*) from V_FullOrder)+(Select count(*) from Ls_Imports) as C")
        Return dt IsNot Nothing AndAlso dt.Rows.Count > 0 AndAlso CInt(dt.Rows(0)("C")) = 0
    End Function

    Private Shared Function WithAddRow(ByVal tb As DataTable, ByVal col As String) As DataTable
        If tb Is Nothing Then Return Nothing
        Dim dr As DataRow = tb.NewRow
        dr(col) = "-1"
        dr("s_Name") = m_AddNew
        tb.Rows.InsertAt(dr, 0)
        Return tb
    End Function

    ''' <summary>Payment items; the first row ("-1") asks for a new one.</summary>
    Public Function getListOtherOutcome() As DataTable
        Return WithAddRow(cls.getTableSQL("Select s_ID,s_IDKH,s_Name from LS_OtherOutcome Order by s_Name"), "s_ID")
    End Function
    ''' <summary>Receipt items; the first row ("-1") asks for a new one.</summary>
    Public Function getListOtherIncome() As DataTable
        Return WithAddRow(cls.getTableSQL("Select cast(i_ID as nvarchar(50)) as i_ID,IDKH,s_Name from LS_OtherIncome Order by s_Name"), "i_ID")
    End Function
    Public ReadOnly Property getListObject() As DataTable
        Get
            Return cls.getTableSQL("Select s_ID,s_Object_ID,s_Name from Ls_Objects Order by s_Name")
        End Get
    End Property

    ''' <summary>Number formats (Price, TotalRow, Total) per screen xtype; "" gives every screen.</summary>
    Public Function LoadFormatCurr(ByVal xtype As String) As DataTable
        If xtype = "" Then Return cls.getTableSQL("Select xtype,Note,Price,TotalRow,Total from tblFormatCurr Order by Note")
        Return cls.getTableSQL("Select xtype,Note,Price,TotalRow,Total from tblFormatCurr where xtype=@x", New SqlParameter("@x", xtype))
    End Function
    Public Sub SaveFormatCurr(ByVal tb As DataTable)
        For Each r As DataRow In tb.Rows
            If r.RowState = DataRowState.Deleted Then Continue For
            cls.execSQL("Update tblFormatCurr set Price=@Price,TotalRow=@TotalRow,Total=@Total where xtype=@x",
                        New SqlParameter("@x", r("xtype")), New SqlParameter("@Price", cls.IsNull(r("Price"), "")),
                        New SqlParameter("@TotalRow", cls.IsNull(r("TotalRow"), "")), New SqlParameter("@Total", cls.IsNull(r("Total"), "")))
        Next
    End Sub

    Public Function getSoHieuVNPT() As DataTable
        Return cls.getTableSQL("Select ID,Kyhieu,Mauso,tructhuoc,s1,s2,s3,IsMST from tblSoHieuVNPT Order by Kyhieu")
    End Function
    ''' <summary>Replaces the e-invoice series with the grid's rows (rows without a series are skipped).</summary>
    Public Sub UpdateSoHieuVNPT(ByVal tb As DataTable)
        If tb Is Nothing OrElse Not cls.execSQL("Delete from tblSoHieuVNPT") Then Exit Sub
        For Each r As DataRow In tb.Rows
            If r.RowState = DataRowState.Deleted OrElse cls.IsNull(r("Kyhieu"), "").ToString = "" Then Continue For
            cls.execSQL("Insert into tblSoHieuVNPT(Kyhieu,Mauso,tructhuoc,s1,s2,s3,IsMST) values(@k,@m,@t,@s1,@s2,@s3,@mst)", New SqlParameter("@k", r("Kyhieu")),
                        New SqlParameter("@m", cls.IsNull(r("Mauso"), "")), New SqlParameter("@t", cls.IsNull(r("tructhuoc"), "")), New SqlParameter("@s1", cls.IsNull(r("s1"), "")),
                        New SqlParameter("@s2", cls.IsNull(r("s2"), "")), New SqlParameter("@s3", cls.IsNull(r("s3"), "")), New SqlParameter("@mst", cls.IsNull(r("IsMST"), False)))
        Next
    End Sub

    ''' <summary>Printed copies of the invoice: label (Note) and colour (R, G, B); test is the colour preview cell.</summary>
    Public ReadOnly Property GetConfigReport() As DataTable
        Get
            Return cls.getTableSQL("Select ID,Note,R,G,B,'' as test from tblConfigReport Order by ID")
        End Get
    End Property
    Public Sub UpdateConfigReport(ByVal tb As DataTable)
        If tb Is Nothing Then Exit Sub
        For Each r As DataRow In tb.Rows
            If r.RowState = DataRowState.Deleted Then Continue For
            cls.execSQL("Update tblConfigReport set Note=@Note,R=@R,G=@G,B=@B where ID=@ID", New SqlParameter("@ID", r("ID")),
                        New SqlParameter("@Note", cls.IsNull(r("Note"), "")), New SqlParameter("@R", cls.IsNull(r("R"), 0)),
                        New SqlParameter("@G", cls.IsNull(r("G"), 0)), New SqlParameter("@B", cls.IsNull(r("B"), 0)))
        Next
    End Sub

    ''' <summary>The product fields printed on a barcode label, in order (at most three are used).</summary>
    Public Function getCol_Bar() As DataTable
        Return cls.getTableSQL("Select ID,s_Name from tblColBar Order by Ordinal")
    End Function
    Public ReadOnly Property Delete_PrintBar() As Boolean
        Get
            Return cls.execSQL("Delete from tblColBar")
        End Get
    End Property
    Public Function Update_PrintBar(ByVal tb As DataTable) As Boolean
        If tb Is Nothing Then Return True
        Dim n As Integer = 0
        For Each r As DataRow In tb.Rows
            If r.RowState = DataRowState.Deleted Then Continue For
            n += 1
            If Not cls.execSQL("Insert into tblColBar(ID,s_Name,Ordinal) values(@ID,@Name,@n)", New SqlParameter("@ID", r("ID")),
                               New SqlParameter("@Name", cls.IsNull(r("s_Name"), "")), New SqlParameter("@n", n)) Then Return False
        Next
        Return True
    End Function

    ''' <summary>Stores the tax code one character per row (tblTaxNo), for invoices that print it in boxes.</summary>
    Public Sub TachVAT(ByVal TaxNo As String)
        If Not cls.execSQL("Delete from tblTaxNo") Then Exit Sub
        Dim s As String = If(TaxNo, "").Replace("-", "").Replace(" ", "")
        For i As Integer = 0 To s.Length - 1
            cls.execSQL("Insert into tblTaxNo(Ordinal,Digit) values(@i,@d)", New SqlParameter("@i", i + 1), New SqlParameter("@d", s(i).ToString))
        Next
    End Sub
End Class

Imports System.Data.SqlClient
Imports TorbeVia.DAL
Imports TorbeVia.Model

''' <summary>
''' Points the program's own connection at the fixture's server the way the program does: the
''' connection saved by DALSQL.SaveConfig into the Config.dat named by ModFunction.sPathFileConfig
''' (read by every new DAL object, see ModMain.LoadConnection), m_DB of Ulti, and the admin user
''' logged in.
''' </summary>
Public MustInherit Class DbTestBase
    Private Shared configured As SqlServerFixture
    Protected ReadOnly Fx As SqlServerFixture

    Protected Sub New(ByVal fx As SqlServerFixture)
        Me.Fx = fx
        SyncLock GetType(DbTestBase)
            If configured Is fx Then Return
            ModFunction.sPathFileConfig = Path.Combine(fx.DataFolder, "Config.dat")
            UseDatabase(TestDatabase)
            TorbeVia.Ulti.ModMain.m_DB = TestDatabase
            ModFunction.m_UIDLogin = "admin"
            configured = fx
        End SyncLock
    End Sub

    ''' <summary>One value read straight from the test database, to see what the program wrote.</summary>
    ''' <summary>The test database's name.</summary>
    Protected ReadOnly Property TestDatabase As String
        Get
            Return New SqlConnectionStringBuilder(Fx.ConnectionString).InitialCatalog
        End Get
    End Property

    ''' <summary>Points the program's DAL (the Config.dat every DAL object reads) at database db of the test server.</summary>
    Protected Sub UseDatabase(ByVal db As String)
        Dim b As New SqlConnectionStringBuilder(Fx.ConnectionString)
        Dim d As New DALSQL With {.Server = b.DataSource, .Database = db, .UserName = b.UserID, .Password = b.Password}
        d.SaveConfig()
    End Sub

    Protected Function Scalar(ByVal sql As String, ByVal ParamArray pars() As SqlParameter) As Object
        Using cn As New SqlConnection(Fx.ConnectionString)
            cn.Open()
            Using com As New SqlCommand(sql, cn)
                com.Parameters.AddRange(pars)
                Return com.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>A product saved through DALLS_Products, with one larger unit of factor exUnit when given.</summary>
    Protected Function NewProduct(ByVal code As String, ByVal unit As String, Optional ByVal exUnit As String = "", Optional ByVal factor As Double = 0) As String
        Dim p As New MProduct With {.s_ID = "", .s_Product_ID = code, .s_Name = "Hàng " & code, .s_Unit = unit, .m_UnitPrice = 10000D}
        If exUnit <> "" Then p.ArrUnit = New List(Of MPR_Product_Units) From {New MPR_Product_Units With {.s_Unit = exUnit, .f_ConvertedQuantity = factor}}
        Assert.True(New DALLS_Products().UPDATEDB(p, False), LastError())
        Return p.s_ID
    End Function

    ''' <summary>A store saved through DALLS_Stores.</summary>
    Protected Function NewStore(ByVal code As String) As String
        Dim s As New MLS_Stores With {.s_ID = "", .s_Store_ID = code, .s_Name = "Kho " & code}
        Assert.True(New DALLS_Stores().UPDATEDB(s), LastError())
        Return s.s_ID
    End Function

    ''' <summary>A customer or supplier saved through DALLS_Objects.</summary>
    Protected Function NewObject(ByVal code As String) As String
        Dim o As New MLS_Objects With {.s_ID = "", .s_Object_ID = code, .s_Name = "Khách " & code}
        Assert.True(New DALLS_Objects().UPDATEDB(o, False), LastError())
        Return o.s_ID
    End Function

    ''' <summary>One value of the row whose @id is given.</summary>
    Protected Function Col(ByVal sql As String, ByVal id As String) As Object
        Return Scalar(sql, New SqlParameter("@id", id))
    End Function

    ''' <summary>An active employee saved through BEmployees.</summary>
    Protected Function NewEmployee(ByVal code As String) As String
        Dim e As New MLS_Employees With {.s_ID = "", .s_Employee_ID = code, .s_Name = "NV " & code, .b_IsActive = True}
        Assert.True(New TorbeVia.BLL.BEmployees().UPDATEDB(e), LastError())
        Return e.s_ID
    End Function

    ''' <summary>A 30-day payment term saved as FrmNewPaymentTerm saves it (a new database has none, and the vouchers ask for one).</summary>
    Protected Function NewTerm(ByVal code As String) As String
        Dim t As New MLS_PaymentTerm With {.s_ID = "", .IDKH_s = code, .s_Name = "Kỳ hạn " & code, .i_DayNum = 30}
        Assert.True(New TorbeVia.BLL.BPaymentTerm().UPDATEDB(t, False), LastError())
        Return t.s_ID
    End Function

    ''' <summary>The newest error the DAL wrote to PR_Events (DALSQL.WriteLog), for failure messages.</summary>
    Protected Function LastError() As String
        Return Convert.ToString(Scalar("Select top 1 s_Desc from PR_Events where i_TypeID=1 order by dt_DayMonth desc"))
    End Function
End Class

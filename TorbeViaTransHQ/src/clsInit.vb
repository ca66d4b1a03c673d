Imports System.Data.SqlClient
Imports TorbeVia.DAL
Imports TorbeVia.BLL
Public Class clsInit
    Sub SetInfoConnectDB(ByVal SRV As String, ByVal UID As String, _
   ByVal PWD As String, ByVal DB As String)
        'ghi file cau hinh  
        Dim m_LG As New DALLogin
        With m_LG
            .Database = DB
            .Server = SRV
            .Password = PWD
            .UserName = UID
            .SaveConfig()
            'gan bien dang xuang database theo server,Database,...
            Call InitURL()
                'gan gia tri cho cac bien de truyen sang cac Form Khac
            ModMain.m_DB = DB
            ModMain.m_PWD = PWD
            ModMain.m_SRV = SRV
            ModMain.m_UID = UID
        End With
    End Sub

    Sub InitURL()
        ' Errors are shown, as ClsUpload shows its own. If getStoreID fails, the URL and timeout are already applied but
        ' m_StoreID keeps its previous value.
        Try
            Dim dalLogin As New DALLogin
            Dim vURL As String = dalLogin.getURLHQ()
            ModMain.www.AllowAutoRedirect = True
            ' A blank address keeps the proxy's current Url.
            If vURL.Trim <> "" Then
                ModMain.www.Url = vURL
            End If
            ' Timeout is in milliseconds: 1800000 ms is 30 minutes per web service call.
            ModMain.www.Timeout = 1800000

            ModMain.m_StoreID = dalLogin.getStoreID()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    Sub InitURL(ByVal URL As String, ByVal Store_ID As String)
        Try
            ModMain.www.AllowAutoRedirect = True
            If URL.Trim <> "" Then
                ModMain.www.Url = URL
            End If
            ModMain.www.Timeout = 1800000

            ModMain.m_StoreID = Store_ID
        Catch ex As Exception
        End Try

    End Sub
End Class

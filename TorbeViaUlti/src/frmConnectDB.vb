' Lets a user pick a SQL Server instance, test a login against its master database, choose a user
' database and save the result to Config.dat as XML. On load, earlier settings are read back from
' that file, with the stored password passed through ClsUti.Decrypt1. Servers found on the network
' fill the server list. A successful connect enables the database list and Save. Saving writes one
' ConfigConnect row, with the password passed through Encrypt1, and sets the flag that ShowForm
' returns.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.IO
Imports TorbeVia.DB

Public Class frmConnectDB
    ''' <summary>
    ''' Set only by the Save handler, so it stays False if the dialog is closed any other way.
    ''' </summary>
    Private fOK As Boolean = False
    ''' <summary>
    ''' Blocks until the dialog closes, then tells the caller whether settings were saved.
    ''' </summary>
    Function ShowForm() As Boolean
        Me.ShowDialog()
        Return fOK
    End Function
    Private Sub frmConnectDB_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = Color.AliceBlue
        Try
            If File.Exists("Config.dat") = True Then
                Dim cserver As String = ""
                Dim cboDB As String = ""
                Dim cuser As String = ""
                Dim cpass As String = Chr(34)
                Dim ds As New DataSet
                ds.ReadXml("Config.dat")
                If ds IsNot Nothing AndAlso ds.Tables.Contains("ConfigConnect") = True Then
                    Dim tb As DataTable = ds.Tables("ConfigConnect")
                    ' If the file holds several rows, the last row's values win, since each pass
                    ' overwrites the same variables.
                    For Each row As DataRow In tb.Rows
                        If tb.Columns.Contains("srv") = True Then cserver = row("srv").ToString
                        If tb.Columns.Contains("db") = True Then cboDB = row("db").ToString
                        If tb.Columns.Contains("uid") = True Then cuser = row("uid").ToString
                        If tb.Columns.Contains("pwd") = True Then cpass = row("pwd").ToString
                        ' Only a value that differs from the placeholder is sent to Decrypt1; the
                        ' placeholder itself is shown as is.
                        If cpass <> "<DEFAULT_PASSWORD>" Then
                            Dim uti As New ClsUti
                            cpass = uti.Decrypt1(cpass)
                        End If
                    Next
                End If
                If cserver <> "" Then txtSRV.Text = cserver
                txtUID.Text = cuser
                txtPWD.Text = cpass
                txtDB.Text = cboDB
            End If
        Catch ex As Exception

        End Try
        ' Blank login fields fall back to default credentials, including when the file is missing
        ' or reading it throws.
        If txtUID.Text = "" Then txtUID.Text = "sa"
        If txtPWD.Text = "" Then txtPWD.Text = "<DEFAULT_SA_PASSWORD>"

        ' Rows without a Version are skipped. A named instance is shown as Server\Instance, so
        ' server SRV1 with instance SQL becomes SRV1\SQL.
        Dim tableOfInstance As DataTable = SqlDataSourceEnumerator.Instance.GetDataSources()
        Dim table1 As New DataTable
        table1.Columns.Add("Name")
        If tableOfInstance IsNot Nothing Then
            For i As Integer = 0 To tableOfInstance.Rows.Count - 1
                Dim tsver As String = tableOfInstance.Rows(i)("Version").ToString
                Dim IsClustered As String = tableOfInstance.Rows(i)("IsClustered").ToString
                Dim ServerName As String = tableOfInstance.Rows(i)("ServerName").ToString
                Dim InstanceName As String = tableOfInstance.Rows(i)("InstanceName").ToString
                If tsver <> "" Then
                    Dim tName As String = ""
                    Dim rows1 As DataRow = table1.NewRow()
                    tName = tableOfInstance.Rows(i)("ServerName")
                    If InstanceName <> "" Then tName += "\" & InstanceName
                    rows1("Name") = tName
                    table1.Rows.Add(rows1)
                End If
            Next
        End If

        ' When no server is listed, a single entry is offered, built from this computer's name
        ' plus a fixed instance name.
        If table1.Rows.Count = 0 Then
            Dim tNameCpu As String = My.Computer.Name
            Dim rows1 As DataRow = table1.NewRow()
            rows1("Name") = tNameCpu & "\BMSSERVER"
            table1.Rows.Add(rows1)
        End If
        ' Binding the DataSource replaces the combo's text. The value loaded from the file is
        ' therefore kept here and put back afterwards; without one, the first listed server is
        ' chosen.
        Dim cSavedSrv As String = txtSRV.Text
        txtSRV.DisplayMember = "Name"
        txtSRV.ValueMember = "Name"
        txtSRV.DataSource = table1
        If cSavedSrv <> "" Then txtSRV.Text = cSavedSrv
        If txtSRV.Text = "" AndAlso table1.Rows.Count > 0 Then txtSRV.Text = table1.Rows(0)("Name").ToString

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntConnect.Click
        If txtSRV.Text = "" Then
            MsgBox("Chưa nhập máy chủ!", MsgBoxStyle.Exclamation)
            txtSRV.Focus()
            Exit Sub
        End If
        If txtUID.Text = "" Then
            MsgBox("Chưa nhập tên đăng nhập!", MsgBoxStyle.Exclamation)
            txtUID.Focus()
            Exit Sub
        End If
        Dim strErr As String = ""
        ' The login is tested against master, which exists before any user database has been
        ' picked.
        If testcnn(txtSRV.Text, txtUID.Text, txtPWD.Text, "master", strErr) = True Then
            MsgBox("Kết nối thành công!", MsgBoxStyle.Information)
            Dim sqlSearch As String = ""
            ' Lists only user databases, leaving out the four system ones, sorted by name.
            sqlSearch = "Select name from sysdatabases"
            sqlSearch += " where name not in('master','tempdb','model','msdb')"
            sqlSearch += " Order by name"
            Dim dt As DataTable = getTableSQL(sqlSearch, txtSRV.Text, "master", txtUID.Text, txtPWD.Text)
            If dt IsNot Nothing Then
                txtDB.DisplayMember = "name"
                txtDB.ValueMember = "name"
                txtDB.DataSource = dt
                If dt.Rows.Count > 0 Then txtDB.Text = dt.Rows(0)("name").ToString
            End If
            ' After a success the connect button is disabled, leaving only the database choice and
            ' Save.
            bntSAVE.Enabled = True
            txtDB.Enabled = True
            bntConnect.Enabled = False
        Else
            MsgBox("Không kết nối được dữ liệu", MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntSAVE.Click
        ' Column names and the ConfigConnect table name must match what the load handler looks
        ' for.
        Dim table As New DataTable
        table.Columns.Add("srv")
        table.Columns.Add("uid")
        table.Columns.Add("pwd")
        table.Columns.Add("db")

        Dim row As DataRow = table.NewRow()
        row("srv") = txtSRV.Text
        row("db") = txtDB.Text
        row("uid") = txtUID.Text
        Dim uti As New ClsUti
        row("pwd") = uti.Encrypt1(txtPWD.Text)
        table.Rows.Add(row)
        'Write
        table.TableName = "ConfigConnect"
        ' Overwrites Config.dat at the same relative path that the load handler reads.
        table.WriteXml("Config.dat")
        fOK = True
        Me.Close()
    End Sub
End Class

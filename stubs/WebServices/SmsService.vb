' Stands in for the SMS gateway (ServiceSMS.ServiceTransSMS): checks the account, records each message and charges its balance.
Imports System.Data
Imports System.Globalization
Imports System.Text.RegularExpressions

Public Class SmsService
    Inherits Store

    ' Price of one message part of up to 160 characters.
    Private Const Price As Double = 350

    ''' <summary>accounts: "ID:PIN:Balance" from the command line; new ones are added, known ones keep their state.</summary>
    Public Sub New(dataDir As String, accounts As List(Of String))
        MyBase.New(dataDir, "sms")
        Dim acc = Table("Accounts", "ID", "PIN", "Balance")
        Table("Messages", "ID", "Phone", "Msg", "TypeID", "dt_Send", "Price")
        For Each a In accounts
            Dim p = a.Split(":"c)
            If acc.Select("ID='" & p(0).Replace("'", "''") & "'").Length = 0 Then
                acc.Rows.Add(p(0), If(p.Length > 1, p(1), ""), If(p.Length > 2, p(2), "0"))
            End If
        Next
        Save()
    End Sub

    Public Overrides Function Handle(c As SoapCall) As Object
        Select Case c.Name
            Case "CheckClient"
                Return If(Account(c.Str(0), c.Str(1)) Is Nothing, "-1", c.Str(0))
            Case "SendSMS"
                Return Send(c.Str(0), c.Str(1), c.Str(2), c.Str(3), c.Num(4))
            Case "GetInfoAccount"
                Dim t As New DataTable("Account")
                t.Columns.Add("ID", GetType(String))
                t.Columns.Add("Balance", GetType(Double))
                t.Columns.Add("Sent", GetType(Integer))
                Dim a = Account(c.Str(0), c.Str(1))
                If a IsNot Nothing Then
                    Dim from = c.Day(2).Date, upTo = c.Day(3).Date.AddDays(1)
                    Dim sent = Data.Tables("Messages").AsEnumerable().Count(Function(m) m("ID").ToString() = c.Str(0) AndAlso
                        Date.Parse(m("dt_Send").ToString()) >= from AndAlso Date.Parse(m("dt_Send").ToString()) < upTo)
                    t.Rows.Add(c.Str(0), Balance(a), sent)
                End If
                Return Wrap(t)
            Case "ChangePWD"
                Dim a = Account(c.Str(0), c.Str(1))
                If a Is Nothing OrElse c.Str(2) = "" Then Return False
                a("PIN") = c.Str(2)
                Return True
        End Select
        Throw New InvalidOperationException("Unknown operation " & c.Name)
    End Function

    Private Function Account(id As String, pin As String) As DataRow
        If id = "" Then Return Nothing
        Return Data.Tables("Accounts").AsEnumerable().FirstOrDefault(Function(r) r("ID").ToString() = id AndAlso r("PIN").ToString() = pin)
    End Function

    Private Shared Function Balance(a As DataRow) As Double
        Return Double.Parse(a("Balance").ToString(), CultureInfo.InvariantCulture)
    End Function

    ''' <summary>One result row: Code 200 when sent, 401 bad account, 400 bad number or empty text, 402 balance too low.</summary>
    Private Function Send(id As String, pin As String, phone As String, msg As String, typeId As Integer) As DataSet
        Dim t As New DataTable("Result")
        t.Columns.Add("Code", GetType(String))
        t.Columns.Add("Message", GetType(String))
        Dim a = Account(id, pin)
        Dim number = Regex.Replace(phone, "[\s.\-]", "")
        Dim cost = Price * Math.Max(1, Math.Ceiling(msg.Length / 160.0))
        If a Is Nothing Then
            t.Rows.Add("401", "Invalid account or PIN")
        ElseIf Not Regex.IsMatch(number, "^\+?\d{9,12}$") Then
            t.Rows.Add("400", "Invalid phone number")
        ElseIf msg.Trim() = "" Then
            t.Rows.Add("400", "Empty message")
        ElseIf Balance(a) < cost Then
            t.Rows.Add("402", "Balance too low")
        Else
            a("Balance") = (Balance(a) - cost).ToString(CultureInfo.InvariantCulture)
            Data.Tables("Messages").Rows.Add(id, number, msg, typeId.ToString(), Now.ToString("o"), cost.ToString(CultureInfo.InvariantCulture))
            t.Rows.Add("200", "Sent")
        End If
        Return Wrap(t)
    End Function

    Private Shared Function Wrap(t As DataTable) As DataSet
        Dim ds As New DataSet("NewDataSet")
        ds.Tables.Add(t)
        Return ds
    End Function
End Class

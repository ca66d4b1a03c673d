' Stands in for the ASMX hosting of the outside SOAP services: SOAP 1.1 document/literal requests in, replies and faults out.
Imports System.Data
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Xml
Imports System.Xml.Linq
Imports System.Xml.Serialization

''' <summary>One call: the operation's name, its parameter elements in order, and ByRef values to send back.</summary>
Public Class SoapCall
    Public Shared ReadOnly Ns As XNamespace = "http://tempuri.org/"
    Public ReadOnly Name As String
    Public ReadOnly Params As List(Of XElement)
    Public ReadOnly Outs As New List(Of KeyValuePair(Of String, Object))

    Public Sub New(op As XElement)
        Name = op.Name.LocalName
        Params = op.Elements().ToList()
    End Sub

    Public Function Elem(i As Integer) As XElement
        Return If(i < Params.Count, Params(i), Nothing)
    End Function

    Public Function Str(i As Integer) As String
        Dim e = Elem(i)
        ' A missing parameter element reads as "" here, whereas ASMX passes the method Nothing for
        ' a missing string parameter.
        Return If(e Is Nothing, "", e.Value)
    End Function

    Public Function Bool(i As Integer) As Boolean
        Dim s = Str(i).Trim()
        ' Any other text counts as False here, whereas the XML serializer behind ASMX rejects it
        ' and the call ends in a fault.
        Return s = "true" OrElse s = "1"
    End Function

    Public Function Num(i As Integer) As Integer
        Dim n As Integer
        ' Text that is not an integer gives 0 here, whereas under ASMX the XML serializer rejects
        ' it and the call ends in a fault.
        Integer.TryParse(Str(i), n)
        Return n
    End Function

    Public Function Day(i As Integer) As Date
        Dim d As Date
        ' Unreadable text gives Date.MinValue here, whereas under ASMX the XML serializer rejects
        ' it and the call ends in a fault.
        If Not Date.TryParse(Str(i), CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind, d) Then d = Date.MinValue
        Return d
    End Function

    ''' <summary>A DataSet parameter (inline schema and diffgram, as the client's serializer writes it); Nothing when empty.</summary>
    Public Function Data(i As Integer) As DataSet
        Dim e = Elem(i)
        If e Is Nothing OrElse Not e.HasElements Then Return Nothing
        Dim ds As New DataSet
        Using r = e.CreateReader()
            r.MoveToContent()
            CType(ds, IXmlSerializable).ReadXml(r)
        End Using
        Return ds
    End Function

    ''' <summary>The text of a child element of a complex parameter, by name; "" when missing.</summary>
    Public Shared Function Field(e As XElement, name As String) As String
        If e Is Nothing Then Return ""
        Dim f = e.Descendants().FirstOrDefault(Function(x) x.Name.LocalName = name)
        Return If(f Is Nothing, "", f.Value)
    End Function
End Class

Public Module Soap
    Private ReadOnly SoapNs As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"

    ''' <summary>Reads the operation element out of a SOAP envelope.</summary>
    Public Function ReadCall(body As Stream) As SoapCall
        Dim doc = XDocument.Load(body)
        Dim b = doc.Root.Elements().First(Function(e) e.Name.LocalName = "Body")
        ' The operation is the first element inside Body, and the SOAPAction header is never read;
        ' ASMX by default picks the operation from SOAPAction instead.
        Return New SoapCall(b.Elements().First())
    End Function

    ''' <summary>A complex value: name/value pairs as child elements in the service namespace; Nothing values are left out.</summary>
    Public Function Obj(ParamArray pairs() As Object) As XElement
        Dim x As New XElement(SoapCall.Ns + "x")
        For i = 0 To pairs.Length - 2 Step 2
            Dim v = pairs(i + 1)
            If v Is Nothing Then Continue For
            Dim e As New XElement(SoapCall.Ns + CStr(pairs(i)))
            If TypeOf v Is XElement Then
                e.Add(CType(v, XElement).Nodes())
            ElseIf TypeOf v Is XElement() Then
                e.Add(CType(v, XElement()))
            ElseIf TypeOf v Is Boolean Then
                e.Value = XmlConvert.ToString(CBool(v))
            ElseIf TypeOf v Is Date Then
                e.Value = XmlConvert.ToString(CDate(v), XmlDateTimeSerializationMode.Unspecified)
            ElseIf TypeOf v Is Byte() Then
                e.Value = Convert.ToBase64String(CType(v, Byte()))
            Else
                e.Value = Convert.ToString(v, CultureInfo.InvariantCulture)
            End If
            x.Add(e)
        Next
        Return x
    End Function

    ''' <summary>An array item: the complex value renamed to its type's name.</summary>
    Public Function Item(typeName As String, o As XElement) As XElement
        Return New XElement(SoapCall.Ns + typeName, o.Nodes())
    End Function

    Public Function Reply(c As SoapCall, result As Object) As Byte()
        Return Envelope(Sub(w)
                            w.WriteStartElement(c.Name & "Response", SoapCall.Ns.NamespaceName)
                            WriteValue(w, c.Name & "Result", result)
                            For Each o In c.Outs
                                WriteValue(w, o.Key, o.Value)
                            Next
                            w.WriteEndElement()
                        End Sub)
    End Function

    Public Function Fault(message As String) As Byte()
        Return Envelope(Sub(w)
                            w.WriteStartElement("soap", "Fault", SoapNs.NamespaceName)
                            w.WriteElementString("faultcode", "soap:Server")
                            w.WriteElementString("faultstring", message)
                            w.WriteEndElement()
                        End Sub)
    End Function

    Private Function Envelope(body As Action(Of XmlWriter)) As Byte()
        Dim ms As New MemoryStream
        Using w = XmlWriter.Create(ms, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False)})
            w.WriteStartDocument()
            w.WriteStartElement("soap", "Envelope", SoapNs.NamespaceName)
            w.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
            w.WriteAttributeString("xmlns", "xsd", Nothing, "http://www.w3.org/2001/XMLSchema")
            w.WriteStartElement("soap", "Body", SoapNs.NamespaceName)
            body(w)
            w.WriteEndElement()
            w.WriteEndElement()
        End Using
        Return ms.ToArray()
    End Function

    Private Sub WriteValue(w As XmlWriter, name As String, v As Object)
        If v Is Nothing Then Return
        w.WriteStartElement(name, SoapCall.Ns.NamespaceName)
        If TypeOf v Is DataSet Then
            CType(v, IXmlSerializable).WriteXml(w)
        ElseIf TypeOf v Is XElement Then
            For Each n In CType(v, XElement).Nodes()
                n.WriteTo(w)
            Next
        ElseIf TypeOf v Is Boolean Then
            w.WriteString(XmlConvert.ToString(CBool(v)))
        ElseIf TypeOf v Is Date Then
            w.WriteString(XmlConvert.ToString(CDate(v), XmlDateTimeSerializationMode.Unspecified))
        Else
            w.WriteString(Convert.ToString(v, CultureInfo.InvariantCulture))
        End If
        w.WriteEndElement()
    End Sub

    ''' <summary>A one-page PDF listing the lines (Helvetica; Vietnamese letters lose their marks).</summary>
    Public Function Pdf(lines As IEnumerable(Of String)) As Byte()
        Dim text As New StringBuilder("BT /F1 10 Tf 40 800 Td 13 TL")
        For Each l In lines.Take(58)
            Dim s = Plain(l).Replace("\", "\\").Replace("(", "\(").Replace(")", "\)")
            text.Append(" (").Append(s).Append(") Tj T*")
        Next
        text.Append(" ET")
        Dim objs = New String() {
            "<</Type/Catalog/Pages 2 0 R>>",
            "<</Type/Pages/Kids[3 0 R]/Count 1>>",
            "<</Type/Page/Parent 2 0 R/MediaBox[0 0 595 842]/Resources<</Font<</F1 4 0 R>>>>/Contents 5 0 R>>",
            "<</Type/Font/Subtype/Type1/BaseFont/Helvetica>>",
            "<</Length " & text.Length & ">>" & vbLf & "stream" & vbLf & text.ToString() & vbLf & "endstream"}
        Dim sb As New StringBuilder("%PDF-1.4" & vbLf)
        Dim offsets As New List(Of Integer)
        For i = 0 To objs.Length - 1
            offsets.Add(sb.Length)
            sb.Append(i + 1).Append(" 0 obj").Append(vbLf).Append(objs(i)).Append(vbLf).Append("endobj").Append(vbLf)
        Next
        Dim xref = sb.Length
        sb.Append("xref" & vbLf & "0 " & (objs.Length + 1) & vbLf & "0000000000 65535 f " & vbLf)
        For Each o In offsets
            sb.Append(o.ToString("0000000000")).Append(" 00000 n " & vbLf)
        Next
        sb.Append("trailer" & vbLf & "<</Size " & (objs.Length + 1) & "/Root 1 0 R>>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
        Return Encoding.ASCII.GetBytes(sb.ToString())
    End Function

    Private Function Plain(s As String) As String
        Dim d = s.Replace("đ", "d").Replace("Đ", "D").Normalize(NormalizationForm.FormD)
        Dim sb As New StringBuilder
        For Each ch In d
            If AscW(ch) >= 32 AndAlso AscW(ch) < 127 Then sb.Append(ch)
        Next
        Return sb.ToString()
    End Function

    ''' <summary>The leaf elements of an XML text as "name: value" lines; the raw text when it is no XML.</summary>
    Public Function Leaves(xml As String) As IEnumerable(Of String)
        Try
            Return XElement.Parse(xml).Descendants().Where(Function(e) Not e.HasElements AndAlso e.Value <> "").Select(Function(e) e.Name.LocalName & ": " & e.Value).ToList()
        Catch ex As XmlException
            Return Regex.Split(xml, "\r?\n")
        End Try
    End Function
End Module

''' <summary>A DataSet kept in one XML file of the data folder.</summary>
Public MustInherit Class Store
    Protected ReadOnly Data As New DataSet("Store")
    Private ReadOnly File As String

    Protected Sub New(dataDir As String, name As String)
        File = Path.Combine(dataDir, name & ".xml")
        If IO.File.Exists(File) Then Data.ReadXml(File, XmlReadMode.ReadSchema)
    End Sub

    Public MustOverride Function Handle(c As SoapCall) As Object

    Public Sub Save()
        Data.AcceptChanges()
        Data.WriteXml(File, XmlWriteMode.WriteSchema)
    End Sub

    ''' <summary>The named table, created with the given String columns when missing.</summary>
    Protected Function Table(name As String, ParamArray cols() As String) As DataTable
        Dim t = Data.Tables(name)
        If t Is Nothing Then
            t = Data.Tables.Add(name)
            For Each c In cols
                t.Columns.Add(c, GetType(String))
            Next
        End If
        Return t
    End Function
End Class

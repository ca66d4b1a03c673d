' Stand-in for ComponentOne's C1.C1Zip (C1ZipFile, C1ZipEntry, C1ZipEntryCollection): hands the work on to
' System.IO.Compression. Only the members the program calls.
Imports System.IO
Imports System.IO.Compression

Namespace C1.C1Zip

    Public Class C1ZipFile
        Private m_Archive As ZipArchive
        Private m_Entries As C1ZipEntryCollection
        Public Property OverwriteHidden As Boolean
        Public Property OverwriteReadOnly As Boolean
        Public Property OverwriteSystem As Boolean

        Public Sub Open(ByVal fileName As String)
            Close()
            ' Update mode opens the file with OpenOrCreate, so a path that does not exist yields a
            ' new empty archive here, whereas C1Zip's Open expects an existing zip file and throws
            ' for a missing one.
            m_Archive = ZipFile.Open(fileName, ZipArchiveMode.Update)
            m_Entries = New C1ZipEntryCollection(Me, m_Archive)
        End Sub

        Public ReadOnly Property Entries As C1ZipEntryCollection
            Get
                Return m_Entries
            End Get
        End Property

        Public Sub Close()
            If m_Archive IsNot Nothing Then m_Archive.Dispose()
            m_Archive = Nothing
            m_Entries = Nothing
        End Sub

        Friend Function MayOverwrite(ByVal attributes As FileAttributes) As Boolean
            If (attributes And FileAttributes.Hidden) <> 0 AndAlso Not OverwriteHidden Then Return False
            If (attributes And FileAttributes.ReadOnly) <> 0 AndAlso Not OverwriteReadOnly Then Return False
            If (attributes And FileAttributes.System) <> 0 AndAlso Not OverwriteSystem Then Return False
            Return True
        End Function
    End Class

    Public Class C1ZipEntry
        Friend ReadOnly Entry As ZipArchiveEntry

        Friend Sub New(ByVal entry As ZipArchiveEntry)
            Me.Entry = entry
        End Sub

        Public ReadOnly Property FileName As String
            Get
                Return Entry.FullName
            End Get
        End Property

        ' DOS attributes sit in the low byte of the entry's external attributes.
        Public ReadOnly Property Attributes As FileAttributes
            Get
                Dim a As Integer = Entry.ExternalAttributes And &HFF
                If a = 0 Then Return FileAttributes.Archive
                Return CType(a, FileAttributes)
            End Get
        End Property
    End Class

    Public Class C1ZipEntryCollection
        Implements IEnumerable

        Private ReadOnly m_Owner As C1ZipFile
        Private ReadOnly m_List As New List(Of C1ZipEntry)

        Friend Sub New(ByVal owner As C1ZipFile, ByVal archive As ZipArchive)
            m_Owner = owner
            For Each e As ZipArchiveEntry In archive.Entries
                m_List.Add(New C1ZipEntry(e))
            Next
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return m_List.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As C1ZipEntry
            Get
                Return m_List(index)
            End Get
        End Property

        Public Sub Remove(ByVal index As Integer)
            m_List(index).Entry.Delete()
            m_List.RemoveAt(index)
        End Sub

        Public Sub ExtractFolder(ByVal path As String)
            For Each e As C1ZipEntry In m_List
                Dim target As String = IO.Path.Combine(path, e.FileName.Replace("/"c, IO.Path.DirectorySeparatorChar))
                If e.FileName.EndsWith("/") Then
                    Directory.CreateDirectory(target)
                    Continue For
                End If
                Directory.CreateDirectory(IO.Path.GetDirectoryName(target))
                If File.Exists(target) Then
                    Dim old As FileAttributes = File.GetAttributes(target)
                    If Not m_Owner.MayOverwrite(old) Then Continue For
                    File.SetAttributes(target, FileAttributes.Normal)
                End If
                e.Entry.ExtractToFile(target, True)
            Next
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_List.GetEnumerator()
        End Function
    End Class

End Namespace

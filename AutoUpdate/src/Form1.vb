Imports System.IO
Public Class Form1
    ''' <summary>
    ''' AppEx is set in Load from the first command-line piece and read at the end of Tick, where it
    ''' is the program started after the update.
    ''' </summary>
    Dim AppEx As String = ""
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Command is split on "|" and only the first piece is used; with no arguments that piece
        ' is empty, so the program exits with code 1 without touching any file.
        Dim s() As String = Split(Command, "|")
        If Not s Is Nothing AndAlso s.Length > 0 AndAlso s(0) <> "" Then
            AppEx = s(0)
            ' The update runs on the timer's first tick, not inside Load, and Tick stops the timer
            ' at once so the work happens only once.
            Timer1.Enabled = True
        Else
            System.Environment.Exit(1)
        End If
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Try
            Dim tFileV As String = "TmpServerVersion.txt"
            If File.Exists(tFileV) Then
                Dim dFile() As String = File.ReadAllLines(tFileV)
                ' The file needs at least three lines: index 1 is the archive's file name and
                ' index 2 the server base it is appended to after "/"; index 0 is not read here.
                ' With fewer lines nothing is downloaded and the program is simply started.
                If dFile.Length > 2 Then
                    Dim sUpdateServer As String = dFile(2) & "/" & dFile(1)
                    Dim PathUpdate As String = Application.StartupPath & "\" & dFile(1)
                    ''''''''''''''''Download update'''''''''''''''''''''''''''''''''''''
                    Dim Wc As New System.Net.WebClient
                    Wc.DownloadFile(sUpdateServer, PathUpdate)
                    ''''''''''''''''Xu ly update'''''''''''''''''''''''''''''''''''''''''
                    Dim zFile As New C1.C1Zip.C1ZipFile
                    zFile.Open(PathUpdate)
                    zFile.OverwriteHidden = True
                    zFile.OverwriteReadOnly = True
                    zFile.OverwriteSystem = True
                    Dim i As Integer = 0
                    ' A While loop is used because Remove shifts later entries down, so i advances
                    ' only when the entry at i is kept.
                    Do While i < zFile.Entries.Count
                        ' The attributes must equal one of the two combinations exactly, so an
                        ' entry with any other mix of these flags stays in the archive.
                        If zFile.Entries(i).Attributes = (FileAttributes.Archive Or FileAttributes.Hidden Or FileAttributes.ReadOnly Or FileAttributes.System) OrElse zFile.Entries(i).Attributes = (FileAttributes.Archive Or FileAttributes.Hidden Or FileAttributes.System) Then
                            zFile.Entries.Remove(i)
                        Else
                            i += 1
                        End If
                    Loop
                    ' basePath ends in exactly one separator, so the prefix test below cannot
                    ' match a sibling folder whose name merely starts with the same text.
                    Dim basePath As String = Path.GetFullPath(Application.StartupPath).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
                    For Each entry As C1.C1Zip.C1ZipEntry In zFile.Entries
                        ' GetFullPath resolves ".." segments, so an entry such as "..\x" lands
                        ' outside basePath and aborts the whole update before anything is
                        ' extracted.
                        Dim targetPath As String = Path.GetFullPath(Path.Combine(basePath, entry.FileName))
                        If Not targetPath.StartsWith(basePath, StringComparison.OrdinalIgnoreCase) Then
                            zFile.Close()
                            Throw New InvalidDataException("Invalid entry path in update archive: " & entry.FileName)
                        End If
                    Next
                    ' Finally closes the archive even when extraction throws; the exception still
                    ' reaches the outer Catch.
                    Try
                        zFile.Entries.ExtractFolder(Application.StartupPath)
                    Finally
                        zFile.Close()
                    End Try
                    ' ServerVersion.txt is rewritten from all lines of the temporary file only
                    ' after extraction succeeded.
                    File.WriteAllLines("ServerVersion.txt", dFile)
                End If
            End If
        Catch ex As Exception
            ' On any failure the temporary version file under the startup folder is removed before
            ' the message is shown.
            If File.Exists(Application.StartupPath & "\TmpServerVersion.txt") Then File.Delete(Application.StartupPath & "\TmpServerVersion.txt")
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        ' The target program starts whether or not the update succeeded, provided its file exists.
        If AppEx <> "" AndAlso File.Exists(AppEx) Then Process.Start(AppEx)
        Me.Close()
    End Sub
End Class

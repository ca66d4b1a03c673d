''' <summary>
''' Operating system information as the Win32 GetVersionEx call gives it, filled from the running
''' runtime so it works on every platform.
''' </summary>
Public Class WinAPI
    Public Structure OSVersionInfo
        Public OSVersionInfoSize As Integer
        Public majorVersion As Integer
        Public minorVersion As Integer
        Public buildNumber As Integer
        Public platformId As Integer
    End Structure

    Public Shared Sub GetVersionEx(ByRef ovi As OSVersionInfo)
        Dim os As OperatingSystem = Environment.OSVersion
        ovi.majorVersion = os.Version.Major
        ovi.minorVersion = os.Version.Minor
        ovi.buildNumber = os.Version.Build
        ovi.platformId = CInt(os.Platform)
    End Sub
End Class

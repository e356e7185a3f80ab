' Stand-in for the outside version checker, which asks the maker's web server for the newest
' version: a server that can't be had. This one compares the running version with the newest
' version named in a local setting on this machine, and opens no network connection. The setting
' is the environment variable VERCHK_LATEST, the path of a text file whose first line is the
' newest version (for example 3.2) and whose second line is the download page, a file or page on
' this machine. Without the setting no update is reported.

''' <summary>
''' Tells whether a newer version of the software is available and opens its download page.
''' </summary>
Public Class SoftwareVersionChecker
    Private _currentVersion As String
    Private _newVersion As String = ""
    Private _downloadPage As String = ""

    ''' <summary>
    ''' productName and the flag are taken as the callers pass them; the local setting names one
    ''' product, so neither changes the answer here.
    ''' </summary>
    Public Sub New(ByVal productName As String, ByVal flag As Boolean, ByVal currentVersion As String)
        _currentVersion = currentVersion

        Dim settingFile As String = Environment.GetEnvironmentVariable("VERCHK_LATEST")
        If String.IsNullOrEmpty(settingFile) OrElse Not IO.File.Exists(settingFile) Then Return

        Dim lines() As String = IO.File.ReadAllLines(settingFile)
        If lines.Length > 0 Then _newVersion = lines(0).Trim()
        If lines.Length > 1 Then _downloadPage = lines(1).Trim()
    End Sub

    Public ReadOnly Property NewVersionNumber() As String
        Get
            Return _newVersion
        End Get
    End Property

    ''' <summary>
    ''' True when the setting names a version above the running one.
    ''' </summary>
    Public Function CheckIfUpdateNeeded() As Boolean
        If _newVersion.Length = 0 Then Return False
        Return New Version(_newVersion) > New Version(_currentVersion)
    End Function

    ''' <summary>
    ''' Hands the setting's download page to xdg-open, which opens it with the system's own viewer.
    ''' </summary>
    Public Sub GoToDownloadPage()
        If _downloadPage.Length = 0 Then Return
        Process.Start("xdg-open", """" & _downloadPage & """")
    End Sub
End Class

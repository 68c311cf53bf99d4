Imports System.IO

''' <summary>
''' Starts the stand-in service of stubs/RENBEDORServiceStandIn on the program's default address for
''' a test, with an update folder holding VeldeFenUpdate.exe and version.txt; stops it on Dispose.
''' </summary>
Public Class Dienst
    Implements IDisposable

    ''' <summary>
    ''' A new GUID in the folder name gives each instance its own update folder under the temp path,
    ''' so parallel or leftover runs don't share version.txt or the installer.
    ''' </summary>
    Public ReadOnly strOrdner As String = Path.Combine(Path.GetTempPath(), "VeldeFenDienst" & Guid.NewGuid().ToString("N"))
    Private ReadOnly prozess As Process

    Public Sub New(ByVal strVersion As String, ByVal bytInstaller As Byte())
        Directory.CreateDirectory(strOrdner)
        File.WriteAllText(Path.Combine(strOrdner, "version.txt"), strVersion)
        File.WriteAllBytes(Path.Combine(strOrdner, "VeldeFenUpdate.exe"), bytInstaller)

        Dim strVerzeichnis As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(strVerzeichnis, "stubs"))
            strVerzeichnis = Path.GetDirectoryName(strVerzeichnis.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(strVerzeichnis, "stubs/RENBEDORServiceStandIn/bin/Debug/net48/RENBEDORServiceStandIn.exe") & """ """ & strOrdner & """")
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        prozess = Process.Start(info)
        Assert.StartsWith("RENBEDORServiceStandIn listening", prozess.StandardOutput.ReadLine())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        prozess.Kill()
        prozess.WaitForExit(5000)
        Directory.Delete(strOrdner, True)
    End Sub
End Class

' Opens a file with the program registered for its extension. The extension's default value under
' HKEY_CLASSES_ROOT gives a file type, and that type's shell\open\command default gives a command
' line, which is launched with the file appended. Any failed lookup ends the call silently without
' launching anything.
Imports Microsoft.Win32.Registry
Module modOpenFile

    Public Sub MakeFileOpen(ByVal strFile As String)

        'Vgl.Thread:
        'http://www.activevb.de/rubriken/vbinside/skript/regis/handbuch_09.html

        Dim intPoint As Integer
        Dim strProgramm As String
        Dim strEndung As String
        Dim strFileType As String
        Dim varReg As Microsoft.Win32.RegistryKey
        Dim varMain As Microsoft.Win32.RegistryKey
        Dim varFile As Microsoft.Win32.RegistryKey

        If strFile = "" Then Exit Sub
        intPoint = InStrRev(strFile, ".")

        Try
            ' With no dot in the name, InStrRev returns 0 and Mid throws on a start of 0, which
            ' ends the call.
            strEndung = Mid(strFile, intPoint)
        Catch
            ' Fehler-Dreck-Abfangung
            Exit Sub
        End Try

        ' Ermittelt den Programmtyp aus der Endung
        varReg = ClassesRoot

        Try
            varMain = varReg.OpenSubKey(strEndung)
            strFileType = CStr(varMain.GetValue(Nothing))
            varMain.Close()
        Catch
            'Fehler-Dreck-Abfangung
            Exit Sub
        End Try


        ' Ermittelt den Programmpfad aus dem Programmtyp
        Try
            varFile = varReg.OpenSubKey(strFileType & "\shell\open\command")
            strProgramm = CStr(varFile.GetValue(Nothing))
            varFile.Close()
        Catch
            'Fehler-Dreck-Abfangung
            Exit Sub
        End Try


        ' Entfernt eventuelle Parameter
        intPoint = InStr(1, strProgramm, "%1")
        ' Example: the command "viewer.exe" "%1" is cut just before %1, stripped of quotes,
        ' trimmed and requoted to "viewer.exe" followed by a space. Anything after %1 is dropped.
        If intPoint > 0 Then
            strProgramm = strProgramm.Substring(0, intPoint - 1)
            strProgramm = Replace(strProgramm, """", "")
            strProgramm = """" & Trim(strProgramm) & """ "
        End If

        ' Leerschlag einsetzen
        strProgramm = strProgramm & " """ & strFile & """"

        ' Startet die Datei
        Shell(strProgramm, AppWinStyle.NormalFocus, False)

    End Sub

End Module

Module modInstanz
    ''' <summary>
    ''' Returns True when more than one process carries this executable's name. Any process with
    ''' that name counts, whatever program it is.
    ''' </summary>
    Public Function MehrfachStart() As Boolean

        Dim strMProzessName As String
        Dim objMCurProcess As Process
        Dim arrayObjMProcesses() As Process

        MehrfachStart = False

        ' MainModule is read outside the Try, so an exception here reaches the caller.
        objMCurProcess = Process.GetCurrentProcess()

        'liefert den NameMainModule + Extention des Starters
        strMProzessName = objMCurProcess.MainModule.ModuleName
        'liefert den Namen des Prozesses, so wie vorkommend im Taskmanager, da ohne Extention
        strMProzessName = System.IO.Path.GetFileNameWithoutExtension(strMProzessName)

        Try
            'alle laufenden Prozesse, die den Namen des Mainmodule tragen
            arrayObjMProcesses = Process.GetProcessesByName(strMProzessName)

            'ist mehr als einer da, ist es ein Mehrfachstart
            If arrayObjMProcesses.Length > 1 Then
                MehrfachStart = True
            End If

        Catch objException As Exception

            ' A failure to list processes counts as a single start.
            MehrfachStart = False
        End Try

    End Function
End Module

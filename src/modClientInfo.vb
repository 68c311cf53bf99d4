' Collects facts about the local computer and appends them to a caller's DataTable as encrypted
' name/value rows. The facts are machine name, workgroup or domain membership, host name and
' addresses, OS name and version, processor count and system directory. Each fact is read in its
' own Try block, so a failing source only puts a fallback marker such as "n.b." into that entry,
' and the other entries are still collected. GetOSISServer and the server row use the same test on
' the OS full name.
Imports Microsoft.VisualBasic.Devices

Module modClientInfo
  ''' <summary>
  ''' Returns True only when the upper-cased OS full name contains "SERVER"; any exception while
  ''' reading it leaves the result False.
  ''' </summary>
  Public Function GetOSISServer() As Boolean
    Dim bolServer As Boolean = False
    Dim strOSServer As String = ""
    Try
      strOSServer = My.Computer.Info.OSFullName
      If InStr(UCase(strOSServer), "SERVER") > 0 Then
        bolServer = True
      End If
    Catch ex As Exception
      strOSServer = "n.b."
    End Try
    Return bolServer
  End Function

  ''' <summary>
  ''' Appends 15 rows to dtInfo, which must already have the columns "Name" and "Inhalt". Both key
  ''' and value of each row pass through strClientInfoEncrypt before being stored. Existing rows are
  ''' kept, so calling twice on one table gives duplicate keys.
  ''' </summary>
  Sub MakeOperatingSystemInformation(ByRef dtInfo As DataTable)
    Dim dRow As DataRow
    Dim strMachineName As String = ""

    Dim strDNSHostName As String
    Dim strDoOrWoArt As String
    Dim strDoOrWoArtName As String
    Dim strDoOrWoDomain As String
    Dim strLanIP As String
    Dim strOSFullName As String
    Dim strOSIsServer As String
    Dim strOSVersion As String
    Dim strProcessorCount As String

    Dim strSystemDirectory As String
    Dim strInhalt As String

    ' These defaults stay as results unless a later step overwrites them: join type "0" and server
    ' flag "NEIN".
    strDoOrWoArtName = ""
    strDoOrWoArt = "0"
    strDoOrWoDomain = ""
    strDNSHostName = ""
    strLanIP = ""
    strOSFullName = ""
    strOSIsServer = "NEIN"
    strOSVersion = ""
    strProcessorCount = "0"
    strSystemDirectory = ""
    strInhalt = ""

    Try
      strMachineName = Environment.MachineName
    Catch ex As Exception
      strMachineName = "n.b."
    End Try

    Try
      'Dies ist die Domaine, an dr Mitglied der lokale Computer ist
      Dim compProps As NetworkInformation = NetworkInformation.LocalComputer
      ' The join type is coded as text: "1" for workgroup, "2" for domain, "3" for any other
      ' status, and "0" when the query itself throws. The label column carries the matching name.
      If compProps.Status = NetworkInformation.JoinStatus.Workgroup Then
        strDoOrWoArtName = "Arbeitsgruppe"
        strDoOrWoArt = "1"
        strDoOrWoDomain = compProps.DomainName
      ElseIf compProps.Status = NetworkInformation.JoinStatus.Domain Then
        strDoOrWoArtName = "Domain"
        strDoOrWoArt = "2"
        strDoOrWoDomain = compProps.DomainName
      Else
        strDoOrWoArtName = "Not Defined"
        strDoOrWoArt = "3"
        strDoOrWoDomain = ""
      End If
    Catch ex As Exception
      strDoOrWoArtName = "n.b."
      strDoOrWoArt = "0"
      strDoOrWoDomain = "n.b."
    End Try

    Try
      strDNSHostName = System.Net.Dns.GetHostName

      Dim address As System.Net.IPAddress
      ' Every address the host name resolves to is joined with " | ", so addresses A and B give "A
      ' | B" and a single address gives just A.
      For Each address In System.Net.Dns.GetHostAddresses(strDNSHostName)
        If strLanIP <> "" Then
          strLanIP = strLanIP + " | " + address.ToString()
        Else
          strLanIP = strLanIP + address.ToString()
        End If
      Next
    Catch ex As Exception
      ' A failure at any point, even after the host name was read, marks both the host name and
      ' the address list as "n.b.".
      strLanIP = "n.b."
      strDNSHostName = "n.b."
    End Try

    Try
      strOSFullName = My.Computer.Info.OSFullName

      If InStr(UCase(strOSFullName), "SERVER") > 0 Then
        strOSIsServer = "JA"
      End If
    Catch ex As Exception
      strOSFullName = "n.b."
    End Try

    Try
      strOSVersion = My.Computer.Info.OSVersion
    Catch ex As Exception
      strOSVersion = "n.b."
    End Try

    Try
      ' The integer count is converted implicitly to text, so 8 cores give "8"; "0" marks a failed
      ' read, as it does for the system directory below.
      strProcessorCount = System.Environment.ProcessorCount
    Catch ex As Exception
      strProcessorCount = "0"
    End Try

    Try
      strSystemDirectory = System.Environment.SystemDirectory
    Catch ex As Exception
      strSystemDirectory = "0"
    End Try

    ' The machine ID is shared module state. It is fetched only when still empty and is reused
    ' afterwards, the same value RegDatenlesen refreshes.
    If strSYSMachineID = "" Then
      strSYSMachineID = modLizenz.GetMachineID()
    End If

    ' The first three rows describe the software rather than the client: the machine ID, the
    ' version from strSYSVeldeFenVersion and a fixed type "1". None of them goes into the summary
    ' text.
    dRow = dtInfo.NewRow
    dRow.BeginEdit()
    dRow("Name") = modCryptString.strClientInfoEncrypt("IDMachine")
    dRow("Inhalt") = modCryptString.strClientInfoEncrypt(strSYSMachineID)
    dRow.EndEdit()
    dtInfo.Rows.Add(dRow)

    dRow = dtInfo.NewRow
    dRow.BeginEdit()
    dRow("Name") = modCryptString.strClientInfoEncrypt("SWVersion")
    dRow("Inhalt") = modCryptString.strClientInfoEncrypt(strSYSVeldeFenVersion)
    dRow.EndEdit()
    dtInfo.Rows.Add(dRow)

    dRow = dtInfo.NewRow
    dRow.BeginEdit()
    dRow("Name") = modCryptString.strClientInfoEncrypt("SWArt")
    dRow("Inhalt") = modCryptString.strClientInfoEncrypt("1")
    dRow.EndEdit()
    dtInfo.Rows.Add(dRow)

    dRow = dtInfo.NewRow
    dRow.BeginEdit()
    dRow("Name") = modCryptString.strClientInfoEncrypt("ClientRechnerName")
    dRow("Inhalt") = modCryptString.strClientInfoEncrypt(strMachineName)
    dRow.EndEdit()
    dtInfo.Rows.Add(dRow)
    ' Each client row also adds a plaintext "Key: value" line to strInhalt, ending in CRLF for
    ' every line except the last (system directory). The summary row thus holds all eleven client
    ' facts in one block before being encrypted itself.
    strInhalt = strInhalt & "ClientRechnerName: " & strMachineName & vbCrLf

    dRow = dtInfo.NewRow
    dRow.BeginEdit()
    dRow("Name") = modCryptString.strClientInfoEncrypt("ClientDoOrWo")
    dRow("Inhalt") = modCryptString.strClientInfoEncrypt(strDoOrWoArtName)
    dRow.EndEdit()
    dtInfo.Rows.Add(dRow)
    strInhalt = strInhalt & "ClientDoOrWo: " & strDoOrWoArtName & vbCrLf

    dRow = dtInfo.NewRow
    dRow.BeginEdit()
    dRow("Name") = modCryptString.strClientInfoEncrypt("ClientDoOrWoArt")
    dRow("Inhalt") = modCryptString.strClientInfoEncrypt(strDoOrWoArt)
    dRow.EndEdit()
    dtInfo.Rows.Add(dRow)
    strInhalt = strInhalt & "ClientDoOrWoArt: " & strDoOrWoArt & vbCrLf

    dRow = dtInfo.NewRow
    dRow.BeginEdit()
    dRow("Name") = modCryptString.strClientInfoEncrypt("ClientDoOrWoName")
    dRow("Inhalt") = modCryptString.strClientInfoEncrypt(strDoOrWoDomain)
    dRow.EndEdit()
    dtInfo.Rows.Add(dRow)
    strInhalt = strInhalt & "ClientDoOrWoName: " & strDoOrWoDomain & vbCrLf

    dRow = dtInfo.NewRow
    dRow.BeginEdit()
    dRow("Name") = modCryptString.strClientInfoEncrypt("ClientDNSHostName")
    dRow("Inhalt") = modCryptString.strClientInfoEncrypt(strDNSHostName)
    dRow.EndEdit()
    dtInfo.Rows.Add(dRow)
    strInhalt = strInhalt & "ClientDNSHostName: " & strDNSHostName & vbCrLf

    dRow = dtInfo.NewRow
    dRow.BeginEdit()
    dRow("Name") = modCryptString.strClientInfoEncrypt("ClientLanIP")
    dRow("Inhalt") = modCryptString.strClientInfoEncrypt(strLanIP)
    dRow.EndEdit()
    dtInfo.Rows.Add(dRow)
    strInhalt = strInhalt & "ClientLanIP: " & strLanIP & vbCrLf

    dRow = dtInfo.NewRow
    dRow.BeginEdit()
    dRow("Name") = modCryptString.strClientInfoEncrypt("ClientOSFullName")
    dRow("Inhalt") = modCryptString.strClientInfoEncrypt(strOSFullName)
    dRow.EndEdit()
    dtInfo.Rows.Add(dRow)
    strInhalt = strInhalt & "ClientOSFullName: " & strOSFullName & vbCrLf

    dRow = dtInfo.NewRow
    dRow.BeginEdit()
    dRow("Name") = modCryptString.strClientInfoEncrypt("ClientOSIsServer")
    dRow("Inhalt") = modCryptString.strClientInfoEncrypt(strOSIsServer)
    dRow.EndEdit()
    dtInfo.Rows.Add(dRow)
    strInhalt = strInhalt & "ClientOSIsServer: " & strOSIsServer & vbCrLf

    dRow = dtInfo.NewRow
    dRow.BeginEdit()
    dRow("Name") = modCryptString.strClientInfoEncrypt("ClientOSVersion")
    dRow("Inhalt") = modCryptString.strClientInfoEncrypt(strOSVersion)
    dRow.EndEdit()
    dtInfo.Rows.Add(dRow)
    strInhalt = strInhalt & "ClientOSVersion: " & strOSVersion & vbCrLf

    dRow = dtInfo.NewRow
    dRow.BeginEdit()
    dRow("Name") = modCryptString.strClientInfoEncrypt("ClientProcessorCount")
    dRow("Inhalt") = modCryptString.strClientInfoEncrypt(strProcessorCount)
    dRow.EndEdit()
    dtInfo.Rows.Add(dRow)
    strInhalt = strInhalt & "ClientProcessorCount: " & strProcessorCount & vbCrLf

    dRow = dtInfo.NewRow
    dRow.BeginEdit()
    dRow("Name") = modCryptString.strClientInfoEncrypt("ClientSystemDirectory")
    dRow("Inhalt") = modCryptString.strClientInfoEncrypt(strSystemDirectory)
    dRow.EndEdit()
    dtInfo.Rows.Add(dRow)
    strInhalt = strInhalt & "ClientSystemDirectory: " & strSystemDirectory

    dRow = dtInfo.NewRow
    dRow.BeginEdit()
    dRow("Name") = modCryptString.strClientInfoEncrypt("ClientZusammenfassung")
    dRow("Inhalt") = modCryptString.strClientInfoEncrypt(strInhalt)
    dRow.EndEdit()
    dtInfo.Rows.Add(dRow)

    ' AcceptChanges marks every appended row Unchanged, so GetChanges on this table will not
    ' return them.
    dtInfo.AcceptChanges()

  End Sub

End Module

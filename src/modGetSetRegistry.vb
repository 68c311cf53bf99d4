''' <summary>
''' Reads and writes the program's persisted settings (licence data, proxy parameters and the main
''' window start string) through SettingsManager. The readers return empty or default values when
''' the folder or file is missing. The writers create the folder if needed, load any existing file
''' and change only their own section before saving, so each update keeps the other sections intact.
''' RegDatenlesen also validates the stored licence through modAppLizenz and sets the shared licence
''' globals.
''' </summary>
Module modGetSetRegistry
  Structure KnotenLicDetail
    Dim strAppLizenznummer As String
    Dim strKundenName As String
    Dim strKundenOrt As String
    Dim strLizenzkey As String
    Dim strRegistrierung As String
    Dim strFreischaltung As String
    Dim strMeldung As String
  End Structure

  ''' <summary>
  ''' All licence globals are reset first, so a missing file or any failure leaves the licence
  ''' invalid with empty keys. The machine ID is refreshed on every call.
  ''' </summary>
  Public Function RegDatenlesen() As Short

    bolSYSAppLizenzGueltig = False
    strSYSAppKunde = ""
    strSYSAppOrt = ""
    strSYSAppLizenzkey = ""
    strSYSAppRegistrierkey = ""
    strSYSAppFreischaltkey = ""
    intSYSAppLizenznummer = 0
    intSYSAppLizenzart = 0
    intSYSAppIDINTApplication = 0
    strSYSAppIDAppLizenzen = ""

    strSYSMachineID = modLizenz.GetMachineID()
    Try
      Dim settingsMgr As New SettingsManager

      ' All settings go to one file, CommonApplicationData\VeldeFen\Settings.xml, shared by
      ' licence, proxy and window data.
      Dim settingsPath As String = settingsMgr.GetSpecialFolder("CommonApplicationData")
      Dim settingsfile As String = settingsPath & "\VeldeFen\Settings.xml"

      If Dir(settingsPath & "\VeldeFen", FileAttribute.Directory) <> "" Then
        If System.IO.File.Exists(settingsfile) = True Then
          Dim settings As New Settings
          settings = settingsMgr.Load(settingsfile)
          strSYSAppKunde = settings.KnotenLic.KundenName
          strSYSAppOrt = settings.KnotenLic.KundenOrt
          strSYSAppLizenzkey = settings.KnotenLic.Lizenzkey
          strSYSAppRegistrierkey = settings.KnotenLic.Registrierung
          strSYSAppFreischaltkey = settings.KnotenLic.Freischaltung


          'Lizenzgültigkeit knnen
          Dim objAppLizenzDetailAktuelles As modAppLizenz.AppLizenzDetail
          objAppLizenzDetailAktuelles = modAppLizenz.GetAppLizenzGesamtDetail(strSYSAppKunde, strSYSAppOrt, strSYSAppLizenzkey, strSYSAppRegistrierkey, strSYSAppFreischaltkey)

          ' The licence counts only when the check returns no message, reports it valid with type
          ' 1 to 4, and its hardware number equals the numeric machine ID. A non-numeric machine
          ' ID makes CLng throw, which ends in the message box below.
          If objAppLizenzDetailAktuelles.strMeldung = "" Then
            If objAppLizenzDetailAktuelles.bolGueltig = True Then
              If objAppLizenzDetailAktuelles.intLizenzart = 1 Or
                 objAppLizenzDetailAktuelles.intLizenzart = 2 Or
                 objAppLizenzDetailAktuelles.intLizenzart = 3 Or
                 objAppLizenzDetailAktuelles.intLizenzart = 4 Then
                If objAppLizenzDetailAktuelles.intHDNrGesamt = CLng(strSYSMachineID) Then
                  intSYSAppLizenzart = objAppLizenzDetailAktuelles.intLizenzart
                  intSYSAppIDINTApplication = objAppLizenzDetailAktuelles.intApplicationnummer
                  intSYSAppLizenznummer = objAppLizenzDetailAktuelles.intAppLizenznummer
                  ' Type, application and licence number are stored for any matching licence, but
                  ' the valid flag is set only for application number 2.
                  If intSYSAppIDINTApplication = 2 Then
                    bolSYSAppLizenzGueltig = True
                  End If
                End If
              End If
            End If
          End If
        End If
      End If

    Catch ex As Exception
      MsgBox(ex.GetType.ToString & " " & ex.Message)
    Finally

    End Try

  End Function

  Public Sub GetProxydaten()
    Try
      Dim settingsMgr As New SettingsManager

      Dim settingsPath As String = settingsMgr.GetSpecialFolder("CommonApplicationData")
      Dim settingsfile As String = settingsPath & "\VeldeFen\Settings.xml"

      ' These four values are cleared first, so a missing file yields empty proxy data. The auth
      ' type is not cleared and keeps any earlier value.
      strSYSProxyServer = ""
      strSYSProxyUser = ""
      strSYSProxyPassword = ""
      strSYSProxyDomain = ""

      'Prüfen, ob die Verzeichnisstruktur existiert
      If Dir(settingsPath & "\VeldeFen", FileAttribute.Directory) <> "" Then
        If System.IO.File.Exists(settingsfile) = True Then
          Dim settings As New Settings
          settings = settingsMgr.Load(settingsfile)
          strSYSProxyServer = settings.PROXYParameter.ProxyServer
          strSYSProxyUser = settings.PROXYParameter.ProxyUser
          strSYSProxyPassword = settings.PROXYParameter.ProxyPassword
          ' The password is kept encrypted in the file and is decrypted only when it is not empty.
          If strSYSProxyPassword <> "" Then strSYSProxyPassword = modCryptString.strDecrypt(strSYSProxyPassword)

          strSYSProxyDomain = settings.PROXYParameter.ProxyDomain
          strSYSProxyAuthType = settings.PROXYParameter.ProxyAuthType
        End If
      End If

      Exit Sub
    Catch ex As Exception
      MsgBox(ex.GetType.ToString)
    Finally

    End Try

  End Sub

  ''' <summary>
  ''' Returns the stored start string, or "" when the folder or file is missing or loading fails;
  ''' the callers in modFormStart treat "" as no saved window data.
  ''' </summary>
  Public Function RegDatenlesenStart() As String
    Dim strStart As String = ""
    Try
      Dim settingsMgr As New SettingsManager

      Dim settingsPath As String = settingsMgr.GetSpecialFolder("CommonApplicationData")
      Dim settingsfile As String = settingsPath & "\VeldeFen\Settings.xml"

      'Prüfen, ob die Verzeichnisstruktur existiert
      If Dir(settingsPath & "\VeldeFen", FileAttribute.Directory) <> "" Then
        If System.IO.File.Exists(settingsfile) = True Then
          Dim settings As New Settings
          settings = settingsMgr.Load(settingsfile)
          strStart = settings.ALLGEMEIN.Start
        End If
      End If

      Return strStart
    Catch ex As Exception
      strStart = ""
      Return strStart
    End Try
  End Function

  Public Function RegDatenschreibenStart(ByVal strStart As String) As Boolean
    Dim settings As Settings


    Try
      Dim settingsMgr As New SettingsManager

      Dim settingsPath As String = settingsMgr.GetSpecialFolder("CommonApplicationData")
      Dim settingsfile As String = settingsPath & "\VeldeFen\Settings.xml"
      'Prüfen, ob die Verzeichnisstruktur existiert
      If Dir(settingsPath & "\VeldeFen", FileAttribute.Directory) = "" Then
        MkDir(settingsPath & "\VeldeFen")
      End If

      ' The code starts from a fresh Settings only when no file exists. Otherwise it updates the
      ' loaded object, so the licence and proxy sections are written back unchanged.
      settings = New Settings

      'Gab es da schon ein Werk, was altualisiert werden kann
      If System.IO.File.Exists(settingsfile) = True Then
        settings = settingsMgr.Load(settingsfile)
      End If

      'Settings-Daten einfüllen
      settings.ALLGEMEIN.Start = strStart
      settingsMgr.Save(settings, settingsfile)

      RegDatenschreibenStart = True
      Exit Function

    Catch ex As Exception
      ' Any failure, such as no write access to the common data folder, returns False without
      ' showing a message.
      RegDatenschreibenStart = False
      Exit Function
    Finally

    End Try
  End Function

  ''' <summary>
  ''' Stores the five licence fields as given, without checking them. On failure, strMeldung
  ''' receives the exception type and message and False is returned; on success, strMeldung keeps
  ''' its incoming value.
  ''' </summary>
  Public Function RegDatenschreiben(ByVal strKundenName As String,
                                    ByVal strKundenOrt As String,
                                    ByVal strLizenzkey As String,
                                    ByVal strRegistrierung As String,
                                    ByVal strFreischaltung As String,
                                    ByRef strMeldung As String) As Boolean

    Dim settings As Settings

    Try
      Dim settingsMgr As New SettingsManager

      Dim settingsPath As String = settingsMgr.GetSpecialFolder("CommonApplicationData")
      Dim settingsfile As String = settingsPath & "\VeldeFen\Settings.xml"

      'Prüfen, ob die Verzeichnisstruktur existiert
      If Dir(settingsPath & "\VeldeFen", FileAttribute.Directory) = "" Then
        MkDir(settingsPath & "\VeldeFen")
      End If

      settings = New Settings
      'Gab es da schon ein Werk, was altualisiert werden kann
      If System.IO.File.Exists(settingsfile) = True Then
        settings = settingsMgr.Load(settingsfile)
      End If

      settings.KnotenLic.KundenName = strKundenName
      settings.KnotenLic.KundenOrt = strKundenOrt
      settings.KnotenLic.Lizenzkey = strLizenzkey
      settings.KnotenLic.Registrierung = strRegistrierung
      settings.KnotenLic.Freischaltung = strFreischaltung

      settingsMgr.Save(settings, settingsfile)

      Return True

    Catch ex As Exception
      strMeldung = ex.GetType.ToString & " " & ex.Message
      Return False
    Finally

    End Try
  End Function

End Module

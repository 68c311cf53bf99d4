Imports System.Text

''' <summary>
''' The program's licence keys, all checked locally:
''' - Lizenzkey: 29 characters, five groups of five key characters joined by "-". Decrypted (each
'''   character shifted back along the key alphabet by a RijndaelEnhanced key stream) it reads
'''   AANNNNNNT followed by 16 check characters: application number, licence number, licence type,
'''   and the RijndaelEnhanced cipher of those nine digits.
''' - Registrierkey (activation key, built here): customer, place, licence key and machine ID,
'''   encrypted with strEncrypt.
''' - Freischaltkey (unlock key, issued by the vendor for one activation key): "FREI" and the
'''   activation key's content, encrypted with strEncrypt.
''' </summary>
Module modAppLizenz
    Private Const strKeyZeichen As String = "0123456789ABCDEFGHJKLMNPQRSTUVWX"
    Private Const strFreischaltung As String = "FREI"

    Structure AppLizenzDetail
        Dim strMeldung As String
        Dim bolGueltig As Boolean
        Dim intLizenzart As Long
        Dim intHDNrGesamt As Long
        Dim intApplicationnummer As Long
        Dim intAppLizenznummer As Long
        Dim AppLizenzkey As String
        Dim AppRegistrierkey As String
        Dim AppFreischaltkey As String
    End Structure

    Structure AppLizenzkeyDetail
        Dim intApplicationnummer As Long
        Dim intAppLizenznummer As Long
        Dim intLizenzart As Long
    End Structure

    Structure AppRegistrierkeyDetail
        Dim strKunde As String
        Dim strOrt As String
        Dim strLizenzkey As String
        Dim intHDNrGesamt As Long
    End Structure

    Structure MakeKeyDetail
        Dim strKey As String
        Dim strMeldung As String
    End Structure

    ''' <summary>
    ''' Bytes of the RijndaelEnhanced cipher of a text (strEncrypt gives it in Base64 followed by
    ''' its "||" marker).
    ''' </summary>
    Private Function GetCipherBytes(ByVal strText As String) As Byte()
        Dim strCipher As String = strEncrypt(strText)
        Return Convert.FromBase64String(strCipher.Substring(0, strCipher.Length - 2))
    End Function

    ''' <summary>
    ''' Decrypts a licence key as typed. Every sixth character must be the separator "-"; a
    ''' separator in the wrong place or a character outside the key alphabet becomes a space, which
    ''' the callers refuse.
    ''' </summary>
    Public Function GetKeyDecrypted(ByVal strKey As String) As String
        Dim bytStrom As Byte() = GetCipherBytes("Lizenzkey")
        Dim sbInhalt As New StringBuilder
        Dim intStelle As Integer = 0

        For i As Integer = 0 To strKey.Length - 1
            Dim chrZeichen As Char = Char.ToUpper(strKey(i))
            If (i + 1) Mod 6 = 0 Then
                If chrZeichen <> "-"c Then sbInhalt.Append(" ")
            Else
                Dim intPos As Integer = strKeyZeichen.IndexOf(chrZeichen)
                If intPos < 0 Then
                    sbInhalt.Append(" ")
                Else
                    sbInhalt.Append(strKeyZeichen((intPos + 32 * 8 - bytStrom(intStelle Mod bytStrom.Length)) Mod 32))
                End If
                intStelle += 1
            End If
        Next
        Return sbInhalt.ToString
    End Function

    ''' <summary>
    ''' True when a decrypted licence key has nine digits followed by their 16 check characters.
    ''' </summary>
    Public Function CheckAppKey(ByVal strInhalt As String) As Boolean
        If strInhalt.Length <> 25 OrElse Not strInhalt Like "#########*" Then Return False

        Dim bytPruef As Byte() = GetCipherBytes(strInhalt.Substring(0, 9))
        For i As Integer = 0 To 15
            If strInhalt(9 + i) <> strKeyZeichen(bytPruef(i) Mod 32) Then Return False
        Next
        Return True
    End Function

    Public Function GetAppLizenzkeyDetail(ByVal strInhalt As String) As AppLizenzkeyDetail
        Dim detail As New AppLizenzkeyDetail
        detail.intApplicationnummer = CLng(strInhalt.Substring(0, 2))
        detail.intAppLizenznummer = CLng(strInhalt.Substring(2, 6))
        detail.intLizenzart = CLng(strInhalt.Substring(8, 1))
        Return detail
    End Function

    ''' <summary>
    ''' Builds the activation key for this machine, or names the problem in strMeldung.
    ''' </summary>
    Public Function MakeAppRegistrierkey(ByVal strName As String, ByVal strOrt As String, ByVal strLizenzkey As String) As MakeKeyDetail
        Dim detail As New MakeKeyDetail
        detail.strKey = ""
        detail.strMeldung = ""

        If Trim(strName) = "" Or Trim(strOrt) = "" Then
            detail.strMeldung = "Bitte geben Sie Kundenname und Ort ein!"
        ElseIf Not IstLizenzkeyGueltig(strLizenzkey) Then
            detail.strMeldung = "Der eingetragene Lizenzkey ist ungültig!"
        Else
            detail.strKey = strEncrypt(String.Join(vbTab, strName, strOrt, strLizenzkey, modLizenz.GetMachineID()))
        End If
        Return detail
    End Function

    ''' <summary>
    ''' Decrypts an activation or unlock key; "" for anything that is not such a key.
    ''' </summary>
    Public Function GetKeyDecrypted2(ByVal strKey As String) As String
        ' strDecrypt hands text without its marker back unchanged, which is no key.
        If strKey Is Nothing OrElse Not strKey.EndsWith("||") Then Return ""
        Try
            Return strDecrypt(strKey)
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Function GetAppRegistrierkeyDetail(ByVal strInhalt As String) As AppRegistrierkeyDetail
        Dim detail As New AppRegistrierkeyDetail
        Dim strTeile() As String = Split(strInhalt, vbTab)
        If strTeile.Length = 4 AndAlso IsNumeric(strTeile(3)) Then
            detail.strKunde = strTeile(0)
            detail.strOrt = strTeile(1)
            detail.strLizenzkey = strTeile(2)
            detail.intHDNrGesamt = CLng(strTeile(3))
        End If
        Return detail
    End Function

    ''' <summary>
    ''' Checks that the five licence values fit together and to this machine. A problem is named in
    ''' strMeldung; bolGueltig is set only when all fit.
    ''' </summary>
    Public Function GetAppLizenzGesamtDetail(ByVal strKunde As String, ByVal strOrt As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String) As AppLizenzDetail
        Dim detail As New AppLizenzDetail
        detail.strMeldung = ""
        detail.AppLizenzkey = strLizenzkey
        detail.AppRegistrierkey = strRegistrierkey
        detail.AppFreischaltkey = strFreischaltkey

        If strKunde = "" Or strOrt = "" Or strLizenzkey = "" Or strRegistrierkey = "" Or strFreischaltkey = "" Then
            detail.strMeldung = "Die Lizenzdaten sind unvollständig!"
            Return detail
        End If
        If Not IstLizenzkeyGueltig(strLizenzkey) Then
            detail.strMeldung = "Der Lizenzkey ist ungültig!"
            Return detail
        End If

        Dim strRegistrierung As String = GetKeyDecrypted2(strRegistrierkey)
        Dim registrierung As AppRegistrierkeyDetail = GetAppRegistrierkeyDetail(strRegistrierung)
        If registrierung.strKunde <> strKunde Or registrierung.strOrt <> strOrt Or registrierung.strLizenzkey <> strLizenzkey Then
            detail.strMeldung = "Der Aktivierungsschlüssel passt nicht zu den Lizenzdaten!"
            Return detail
        End If
        If registrierung.intHDNrGesamt <> CLng(modLizenz.GetMachineID()) Then
            detail.strMeldung = "Die Aktivierung gilt nicht für diesen Rechner!"
            Return detail
        End If
        If GetKeyDecrypted2(strFreischaltkey) <> strFreischaltung & vbTab & strRegistrierung Then
            detail.strMeldung = "Der Freischaltschlüssel ist ungültig!"
            Return detail
        End If

        Dim lizenzkey As AppLizenzkeyDetail = GetAppLizenzkeyDetail(GetKeyDecrypted(strLizenzkey))
        detail.intLizenzart = lizenzkey.intLizenzart
        detail.intApplicationnummer = lizenzkey.intApplicationnummer
        detail.intAppLizenznummer = lizenzkey.intAppLizenznummer
        detail.intHDNrGesamt = registrierung.intHDNrGesamt
        detail.bolGueltig = True
        Return detail
    End Function

    ''' <summary>
    ''' The wizard's local checks of a typed licence key: 29 characters that decrypt to a key with
    ''' valid check characters.
    ''' </summary>
    Private Function IstLizenzkeyGueltig(ByVal strLizenzkey As String) As Boolean
        If Len(strLizenzkey) <> 29 Then Return False
        Dim strInhalt As String = GetKeyDecrypted(strLizenzkey)
        Return CheckAppKey(strInhalt) And InStr(strInhalt, " ") = 0
    End Function
End Module

Imports System.IO

''' <summary>
''' Start-up licence, settings file, proxy settings and window layout (modGetSetRegistry,
''' modAppLizenz, frmLizenzAssistent, frmOPTKonfiguration, modFormStart).
''' </summary>
Public Class LizenzTests
    Implements IDisposable

    ''' <summary>
    ''' The shared settings folder under CommonApplicationData, where Settings.xml is written.
    ''' </summary>
    Private ReadOnly strOrdner As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "VeldeFen")
    Private ReadOnly strDatei As String = Path.Combine(strOrdner, "Settings.xml")

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts without a settings folder.
    ''' </summary>
    Public Sub New()
        If Directory.Exists(strOrdner) Then Directory.Delete(strOrdner, True)
    End Sub

    ''' <summary>
    ''' Cleans up after each test, so no settings reach the next test class.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If Directory.Exists(strOrdner) Then Directory.Delete(strOrdner, True)
    End Sub

    <Fact>
    Public Sub OhneEinstellungenUndMitLeeremLizenzabschnittBleibtDieLizenzUngueltig()
        Using dlg As New Dialoge
            ' The flag is set to True first, so a False afterwards shows that RegDatenlesen itself
            ' cleared it.
            bolSYSAppLizenzGueltig = True
            RegDatenlesen()
            Assert.False(bolSYSAppLizenzGueltig)

            ' After the first run the file holds the window layout and an empty licence section.
            RegDatenschreibenStart("0|0|10|20|800|600")
            bolSYSAppLizenzGueltig = True
            RegDatenlesen()
            Assert.False(bolSYSAppLizenzGueltig)
            ' The pump lets any message that is still queued appear before the check for none.
            Pumpen()
            Assert.Empty(dlg.Meldungen)
        End Using
    End Sub

    <Fact>
    Public Sub GespeicherteFremdeLizenzdatenSindUngueltig()
        Dim strMeldung As String = ""
        ' The write succeeds even though the licence data do not verify on reading.
        Assert.True(RegDatenschreiben("Kunde", "Ort", "ABCDE-FGHJK-LMNPQ-RSTUV-WX234", "R||", "F||", strMeldung))
        bolSYSAppLizenzGueltig = True
        RegDatenlesen()
        Assert.False(bolSYSAppLizenzGueltig)
        ' The customer name is still read while the licence stays invalid.
        Assert.Equal("Kunde", strSYSAppKunde)
    End Sub

    <Fact>
    Public Sub AssistentPrueftDenLizenzkeyVorDemServiceAufruf()
        Dim frm As New frmLizenzAssistent
        frm.aktLizenzPur = New clsLizenzPur("", "", "", "", "")
        Using dlg As New Dialoge
            frm.Show()
            ' A key that is too short, a full-length key and the same key with spaces must all be
            ' refused before any service is called.
            For Each strKey As String In {"ABCDE-FGHJK", "ABCDE-FGHJK-LMNPQ-RSTUV-WX234", "ABCDE FGHJK LMNPQ RSTUV WX234"}
                frm.txtTab1Lizenzkey.Text = strKey
                frm.butTab1Weiter.PerformClick()
                ' The message appears through the message loop, so the test waits for it.
                Warten(Function() dlg.Meldungen.Count > 0)
                Assert.Equal("Der eingetragene Lizenzkey ist ungültig!", dlg.Meldungen(0))
                dlg.Meldungen.Clear()
            Next
            ' No service was asked: a refused connection would have set this status.
            Assert.Equal("", frm.aktLizenzPur.Status)
            frm.Close()
        End Using
        ' Closing the wizard sets the status to "Close".
        Assert.Equal("Close", frm.aktLizenzPur.Status)
    End Sub

    <Fact>
    Public Sub ManuelleAktivierungZeigtDieAktivierungMitBearbeitbarenFeldern()
        Dim frm As New frmLizenzAssistent
        frm.aktLizenzPur = New clsLizenzPur("", "", "", "", "")
        Using dlg As New Dialoge
            ' Without Activated (none under Xvfb) the button stays shown, as after a failed service call.
            frm.Show()
            frm.butTab1ManuelleAktivierung.Focus()
            frm.butTab1ManuelleAktivierung.PerformClick()
            Pumpen()
            ' Manual activation leaves a single tab, "Aktivierung", with an editable name and the
            ' create button.
            Assert.Equal("Aktivierung", frm.tabGesamt.SelectedTab.Key)
            Assert.Single(frm.tabGesamt.TabPages)
            Assert.False(frm.txtTab2Name.ReadOnly)
            Assert.True(frm.butTab2AktivierungErstellen.Visible)
            Assert.Empty(dlg.Meldungen)
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ProxyEinstellungenWerdenGespeichertUndGelesen()
        Dim strMeldung As String = ""
        ' Licence data are written first, so OK must keep them when it adds the proxy settings, as
        ' checked at the end.
        RegDatenschreiben("Kunde", "Ort", "Key", "Reg", "Frei", strMeldung)

        Using dlg As New Dialoge
            dlg.Bei(Of frmOPTKonfiguration)(
                Sub(f)
                    f.txtProxyServer.Text = "http://proxy.local:3128"
                    f.txtProxyUser.Text = "benutzer"
                    f.txtProxyPassword.Text = "geheim"
                    f.txtProxyDomain.Text = "firma"
                    f.numProxyAuthType.Value = 2
                    f.butOK.PerformClick()
                End Sub)
            Using frm As New frmOPTKonfiguration
                ' ShowDialog returns once the queued handler has filled the boxes and clicked OK.
                frm.ShowDialog()
            End Using
        End Using

        ' OK has read them back with GetProxydaten.
        Assert.Equal("http://proxy.local:3128", strSYSProxyServer)
        Assert.Equal("benutzer", strSYSProxyUser)
        Assert.Equal("geheim", strSYSProxyPassword)
        Assert.Equal("firma", strSYSProxyDomain)
        Assert.Equal(2S, strSYSProxyAuthType)

        Dim settings As Settings = New SettingsManager().Load(strDatei)
        ' The stored password ends in "||" and is not the plain "geheim".
        Assert.EndsWith("||", settings.PROXYParameter.ProxyPassword)
        Assert.Equal("Kunde", settings.KnotenLic.KundenName)
        Assert.Equal("Frei", settings.KnotenLic.Freischaltung)
    End Sub

    <Fact>
    Public Sub FensterlageWirdBeimBeendenGespeichertUndBeimStartGesetzt()
        Dim frm As New frmHaupt
        frm.WindowState = FormWindowState.Normal
        frm.SetBounds(40, 30, 700, 500)
        ' SetFormStart stores the main window's bounds, and a new frmHaupt takes them with a
        ' Manual start position.
        SetFormStart()
        frm.Dispose()

        Dim frm2 As New frmHaupt
        Assert.Equal(New Rectangle(40, 30, 700, 500), frm2.Bounds)
        Assert.Equal(FormStartPosition.Manual, frm2.StartPosition)
        frm2.Dispose()
    End Sub
End Class

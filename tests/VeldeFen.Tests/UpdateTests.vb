Imports System.IO

''' <summary>
''' Update search (frmKnotenUpdate) and the licence wizard's online steps against the stand-in service.
''' </summary>
Public Class UpdateTests
    ''' <summary>
    ''' This is a fixed path in the temp folder. The first test deletes it before running and again
    ''' at the end, so a file left from an earlier run can't satisfy the byte comparison.
    ''' </summary>
    Private ReadOnly strZiel As String = Path.Combine(Path.GetTempPath(), strSYSUpdateDatei)

    ''' <summary>Shows the update dialog as frmHaupt does; the action runs once it is shown.</summary>
    Private Function UpdateSuchen(ByVal aktion As Action(Of frmKnotenUpdate)) As clsLizenzPur
        ' The dialog receives this empty licence object and it is returned afterwards, so callers
        ' read the Status that the dialog wrote into it.
        Dim aktLizenzPur As New clsLizenzPur("", "", "", "", "")
        ' The Dialoge watcher is created before ShowDialog, which blocks until the form closes.
        ' Its timer then runs the registered action from the modal form's own message loop.
        Using dlg As New Dialoge, frmUpdate As New frmKnotenUpdate
            dlg.Bei(Of frmKnotenUpdate)(aktion)
            frmUpdate.aktLizenzPur = aktLizenzPur
            frmUpdate.ControlBox = False
            frmUpdate.ShowDialog()
        End Using
        Return aktLizenzPur
    End Function

    <Fact>
    Public Sub NeuereVersionWirdInDenTempordnerGeladen()
        ' A VB array bound of 300000 gives 300001 bytes. Seed 7 makes the content the same on
        ' every run.
        Dim bytInstaller(300000) As Byte
        Call New Random(7).NextBytes(bytInstaller)
        If File.Exists(strZiel) Then File.Delete(strZiel)

        Dim strText As String = ""
        ' The expected text treats 3.2.00 as newer than the program, while
        ' GleicheVersionIstAktuell expects 3.1.00 to be reported as current.
        Using New Dienst("3.2.00", bytInstaller)
            Dim aktLizenzPur As clsLizenzPur = UpdateSuchen(
                Sub(f)
                    ' butWeiter appearing marks the end of the search, so the label is read only
                    ' after the result text is shown.
                    Warten(Function() f.butWeiter.Visible)
                    strText = f.lblNachrichten.Text
                    f.butWeiter.PerformClick()
                End Sub)
            ' After Weiter the status is "Update", and the downloaded bytes must match the
            ' installer byte for byte at strZiel.
            Assert.Equal("Update", aktLizenzPur.Status)
        End Using
        Assert.Contains("neuere Version des RENBEDOR Knoten Programmes vorhanden (3.2.00)", strText)
        Assert.Equal(bytInstaller, File.ReadAllBytes(strZiel))
        File.Delete(strZiel)
    End Sub

    <Fact>
    Public Sub FehlendeUpdateDateiMeldetEinServerproblem()
        Dim strText As String = ""
        Using standIn As New Dienst("3.2.00", New Byte() {1, 2, 3})
            Dim aktLizenzPur As clsLizenzPur = UpdateSuchen(
                Sub(f)
                    Warten(Function() f.butWeiter.Visible)
                    ' The version check has already succeeded at this point, so removing the file
                    ' makes only the following download fail.
                    File.Delete(Path.Combine(standIn.strOrdner, "VeldeFenUpdate.exe"))
                    f.butWeiter.PerformClick()
                    ' After the failed download the button appears a second time, and the label
                    ' now holds the server-problem text.
                    Warten(Function() f.butWeiter.Visible)
                    strText = f.lblNachrichten.Text
                    f.butWeiter.PerformClick()
                End Sub)
            Assert.Equal("Close", aktLizenzPur.Status)
        End Using
        Assert.StartsWith("Es ist ein Serverproblem aufgetreten!", strText)
    End Sub

    <Fact>
    Public Sub GleicheVersionIstAktuell()
        Dim strText As String = ""
        Using New Dienst("3.1.00", New Byte() {1, 2, 3})
            Dim aktLizenzPur As clsLizenzPur = UpdateSuchen(
                Sub(f)
                    Warten(Function() f.butWeiter.Visible)
                    strText = f.lblNachrichten.Text
                    f.butWeiter.PerformClick()
                End Sub)
            Assert.Equal("Close", aktLizenzPur.Status)
        End Using
        Assert.Equal("Die verwendete Version des RENBEDOR Knoten Programmes ist aktuell.", strText)
    End Sub

    <Fact>
    Public Sub OhneDienstBietetDieSucheDieProxyEinstellungenAn()
        Dim strText As String = ""
        ' No Dienst exists here, so the connection fails and the dialog offers butProxy.
        ' Cancelling leaves Status "Close".
        Dim aktLizenzPur As clsLizenzPur = UpdateSuchen(
            Sub(f)
                Warten(Function() f.butProxy.Visible)
                strText = f.lblNachrichten.Text
                f.butAbbruch.PerformClick()
            End Sub)
        Assert.StartsWith("Die Verbindung mit dem RENBEDOR-Service konnte nicht hergestellt werden.", strText)
        Assert.Equal("Close", aktLizenzPur.Status)
    End Sub

    <Fact>
    Public Sub DerDienstLehntAktivierungUndDeaktivierungAb()
        Using standIn As New Dienst("3.1.00", New Byte() {1}), dlg As New Dialoge
            ' The wizard is shown modeless, so the test drives it by direct calls. Its message
            ' boxes are still answered and recorded by dlg's timer.
            Dim frm As New frmLizenzAssistent
            frm.aktLizenzPur = New clsLizenzPur("", "", "", "", "")
            frm.Show()
            frm.txtTab2Name.Text = "Kunde"
            frm.txtTab2Ort.Text = "Ort"
            frm.txtTab2Lizenzkey.Text = "ABCDE-FGHJK-LMNPQ-RSTUV-WX234"
            Aufrufen(frm, "butTab2Aktivieren_Click", frm, EventArgs.Empty)
            Aufrufen(frm, "MakeDeAktivieren")
            ' Meldungen is filled in the order the boxes appeared, so the assert also checks that
            ' activation is reported before deactivation.
            Warten(Function() dlg.Meldungen.Count = 2)
            Assert.Equal({"Die Lizenz wurde vom RENBEDOR-Service nicht aktiviert.", "Die Lizenz konnte nicht deaktiviert werden!"}, dlg.Meldungen)
            frm.Close()
        End Using
    End Sub
End Class

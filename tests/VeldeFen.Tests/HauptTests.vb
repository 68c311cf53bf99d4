Imports System.IO
Imports System.Threading

''' <summary>
''' Start and main window (frmHaupt): licence check at start, menu jobs behind the licence.
''' </summary>
Public Class HauptTests
    Implements IDisposable

    ''' <summary>
    ''' Deleted before and after each test so no files from an earlier run are left in the program's
    ''' data folder.
    ''' </summary>
    Private ReadOnly strOrdner As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "VeldeFen")

    Public Sub New()
        If Directory.Exists(strOrdner) Then Directory.Delete(strOrdner, True)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Directory.Exists(strOrdner) Then Directory.Delete(strOrdner, True)
        ' Resets the program's module-level licence flag, which would otherwise carry over to the
        ' next test in the same process.
        bolSYSAppLizenzGueltig = False
    End Sub

    <Fact>
    Public Sub StartOhneLizenzZeigtDenAssistentenUndAbbrechenBeendetDasProgramm()
        Dim strTitel As String = Nothing
        Dim bolStartLizenz As Boolean = False
        ' The program's own message loop, as the compiler's Main runs it, on a thread of its own.
        Dim thrProgramm As New Thread(
            Sub()
                Using dlg As New Dialoge
                    ' When the licence assistant appears, the handler records its owner's title
                    ' and clicks Abbruch; the test then expects the whole program to end.
                    dlg.Bei(Of frmLizenzAssistent)(
                        Sub(f)
                            strTitel = f.Owner.Text
                            f.butTab1Abbruch.PerformClick()
                        End Sub)
                    ' Only records that the disclaimer form appeared; without a licence it must
                    ' not.
                    dlg.Bei(Of frmStartLizenz)(Sub(f) bolStartLizenz = True)
                    ' frmHaupt runs as the main form, so the thread ends only when its message
                    ' loop ends.
                    Application.Run(New frmHaupt)
                End Using
            End Sub)
        ' Windows Forms needs an STA thread for its forms and dialogs.
        thrProgramm.SetApartmentState(ApartmentState.STA)
        thrProgramm.Start()
        ' The 30-second limit makes a hanging dialog fail the test instead of blocking the run.
        Assert.True(thrProgramm.Join(30000), "Das Programm wurde nicht beendet")

        Assert.Equal("RENBEDOR Knoten V 3.1.00", strTitel)
        Assert.False(bolStartLizenz)
        ' The start leaves a non-empty value for RegDatenlesenStart even though the assistant was
        ' cancelled.
        Assert.NotEqual("", RegDatenlesenStart())
    End Sub

    ''' <summary>Runs code on a thread with its own message loop, as the program's Main thread.</summary>
    Private Shared Sub AufEigenemThread(ByVal ablauf As Action)
        ' An exception on the STA thread would not reach the test framework, so it is kept here
        ' and thrown again on the test thread after Join.
        Dim fehler As Exception = Nothing
        Dim thrProgramm As New Thread(
            Sub()
                Try
                    ablauf()
                Catch ex As Exception
                    fehler = ex
                End Try
            End Sub)
        thrProgramm.SetApartmentState(ApartmentState.STA)
        thrProgramm.Start()
        Assert.True(thrProgramm.Join(30000), "Das Programm wurde nicht beendet")
        If fehler IsNot Nothing Then Throw fehler
    End Sub

    <Fact>
    Public Sub HaftungsausschlussAblehnenBeendetAkzeptierenNicht()
        ' Runs the same flow twice: Akzeptieren must leave the main window visible, Beenden must
        ' not.
        For Each bolAkzeptieren As Boolean In {True, False}
            Dim bolHauptOffen As Boolean
            AufEigenemThread(
                Sub()
                    ' The plain Form named frmHaupt stands in for the main window and is shown
                    ' first, so frmStartLizenz's buttons can change its Visible state.
                    Using dlg As New Dialoge, frmHaupt As New Form
                        frmHaupt.Show()
                        dlg.Bei(Of frmStartLizenz)(
                            Sub(f)
                                If bolAkzeptieren Then f.butAkzeptieren.PerformClick() Else f.butBeenden.PerformClick()
                            End Sub)
                        Using frm As New frmStartLizenz
                            frm.ShowDialog()
                        End Using
                        ' Read before the Using block disposes the form.
                        bolHauptOffen = frmHaupt.Visible
                    End Using
                End Sub)
            Assert.Equal(bolAkzeptieren, bolHauptOffen)
        Next
    End Sub

    <Fact>
    Public Sub BeendenSchliesstDasProgrammUndSpeichertDieFensterlage()
        AufEigenemThread(
            Sub()
                Dim frm As New frmHaupt
                ' Shown as after the licence check.
                frm.GetType().GetField("bolFirsttime", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(frm, False)
                AddHandler frm.Shown,
                    Sub()
                        ' Left 60, top 50, width 640, height 480; the expected saved text ends
                        ' with 0, then 50, 60, 640, 480, so top is stored before left.
                        frm.SetBounds(60, 50, 640, 480)
                        ' Finds Beenden by its text among the items one level below the main
                        ' menu's top entries.
                        Dim beenden As ToolStripItem = frm.MainMenuStrip.Items.OfType(Of ToolStripMenuItem)().SelectMany(Function(m) m.DropDownItems.OfType(Of ToolStripMenuItem)()).First(Function(i) i.Text = "Beenden")
                        ' BeginInvoke defers the click until the Shown handler has returned, so
                        ' the form closes from the running message loop and Application.Run
                        ' returns.
                        frm.BeginInvoke(New Action(AddressOf beenden.PerformClick))
                    End Sub
                Application.Run(frm)
            End Sub)
        Assert.EndsWith("|0|50|60|640|480", RegDatenlesenStart())
    End Sub
End Class

Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers for the program's windows: pumping the message loop, and answering modal dialogs
''' (message boxes and forms shown with ShowDialog) from inside their own loop, so no test hangs.
''' </summary>
Public Module Oberflaeche
    ''' <summary>Pumps messages until the condition holds; fails after the timeout.</summary>
    Public Sub Warten(ByVal bedingung As Func(Of Boolean), Optional ByVal intMillisekunden As Integer = 15000)
        Dim ende As Date = Now.AddMilliseconds(intMillisekunden)
        Do Until bedingung()
            If Now > ende Then Throw New TimeoutException("Bedingung nicht erreicht")
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Pumps messages for a while.</summary>
    Public Sub Pumpen(Optional ByVal intMillisekunden As Integer = 300)
        Dim ende As Date = Now.AddMilliseconds(intMillisekunden)
        Do While Now < ende
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Reads a private or friend field of a form.</summary>
    Public Function Feld(ByVal objekt As Object, ByVal strName As String) As Object
        Return objekt.GetType().GetField(strName, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(objekt)
    End Function

    ''' <summary>Calls a private method of a form, as its event handler would.</summary>
    Public Function Aufrufen(ByVal objekt As Object, ByVal strName As String, ParamArray argumente() As Object) As Object
        Return objekt.GetType().GetMethod(strName, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(objekt, argumente)
    End Function
End Module

''' <summary>
''' Watches the open windows while a test runs. Message boxes are recorded and answered with
''' MeldungAntwort; a modal form of a type given to Bei gets that action once (run from the
''' message loop, so it may open further dialogs); any other modal form is closed after a while
''' and recorded in Unerwartet.
''' </summary>
Public Class Dialoge
    Implements IDisposable

    Public ReadOnly Meldungen As New List(Of String)
    Public ReadOnly Unerwartet As New List(Of String)
    Public MeldungAntwort As DialogResult = DialogResult.OK
    Private ReadOnly aktionen As New List(Of KeyValuePair(Of String, Action(Of Form)))
    Private ReadOnly gesehen As New Dictionary(Of Form, Date)
    Private ReadOnly bedient As New HashSet(Of Form)
    Private WithEvents timPruefen As New System.Windows.Forms.Timer With {.Interval = 50}

    Public Sub New()
        timPruefen.Start()
    End Sub

    Public Sub Bei(Of T As Form)(ByVal aktion As Action(Of T))
        aktionen.Add(New KeyValuePair(Of String, Action(Of Form))(GetType(T).FullName, Sub(f) aktion(CType(f, T))))
    End Sub

    ''' <summary>Runs an action on a dialog; when it fails, the failure is recorded and the dialog closed.</summary>
    Private Sub Ausfuehren(ByVal aktion As Action(Of Form), ByVal frm As Form)
        Try
            aktion(frm)
        Catch ex As Exception
            Unerwartet.Add(frm.GetType().Name & ": " & ex.ToString())
            frm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Answers the next open or save file dialog (mono draws it as a form of its own) with a file name.
    ''' </summary>
    Public Sub BeiDatei(ByVal strDatei As String)
        aktionen.Add(New KeyValuePair(Of String, Action(Of Form))("System.Windows.Forms.CommonDialog+DialogForm",
            Sub(f)
                f.Controls.OfType(Of ComboBox)().Last(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown AndAlso c.GetType() Is GetType(ComboBox)).Text = strDatei
                CType(f.AcceptButton, Button).PerformClick()
            End Sub))
    End Sub

    Private Sub timPruefen_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timPruefen.Tick
        For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If frm.GetType().FullName = "System.Windows.Forms.MessageBox+MessageBoxForm" Then
                Meldungen.Add(CStr(frm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm)))
                frm.DialogResult = MeldungAntwort
            ElseIf frm.Modal AndAlso frm.Visible AndAlso Not bedient.Contains(frm) Then
                Dim i As Integer = aktionen.FindIndex(Function(a) a.Key = frm.GetType().FullName)
                If i >= 0 Then
                    Dim aktion As Action(Of Form) = aktionen(i).Value
                    aktionen.RemoveAt(i)
                    bedient.Add(frm)
                    frm.BeginInvoke(New Action(Of Action(Of Form), Form)(AddressOf Ausfuehren), aktion, frm)
                ElseIf Not gesehen.ContainsKey(frm) Then
                    gesehen(frm) = Now
                ElseIf Now > gesehen(frm).AddSeconds(5) Then
                    Unerwartet.Add(frm.GetType().Name)
                    bedient.Add(frm)
                    frm.Close()
                End If
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timPruefen.Stop()
        timPruefen.Dispose()
    End Sub
End Class

''' <summary>
''' Base of the tests behind the licence check: the main window shown as after the start's licence
''' check (its start timer does nothing more), the dialog watcher and a temp folder of the test.
''' </summary>
Public MustInherit Class MitHauptfenster
    Implements IDisposable

    Private ReadOnly frmAlt As frmHaupt = aktfrmHaupt
    Protected ReadOnly haupt As New frmHaupt
    Protected ReadOnly dlg As New Dialoge
    Protected ReadOnly strOrdner As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "VeldeFenTests-" & System.IO.Path.GetRandomFileName())

    Public Sub New()
        haupt.GetType().GetField("bolFirsttime", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(haupt, False)
        haupt.Show()
        System.IO.Directory.CreateDirectory(strOrdner)
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        dlg.Dispose()
        haupt.Dispose()
        aktfrmHaupt = frmAlt
        System.IO.Directory.Delete(strOrdner, True)
        Assert.False(bolSYSKnotenGetOpen)
    End Sub

    ''' <summary>Waits until a form of that type has loaded, the splash is gone and the main window is enabled again.</summary>
    Protected Function Geladen(Of T As Form)() As T
        Warten(Function() haupt.MdiChildren.OfType(Of T)().Any() AndAlso Not bolSYSKnotenGetOpen AndAlso haupt.Enabled)
        Warten(Function() Not Application.OpenForms.OfType(Of frmSplashkl)().Any())
        Return haupt.MdiChildren.OfType(Of T)().Last()
    End Function
End Class

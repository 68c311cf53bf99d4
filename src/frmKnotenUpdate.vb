Imports System.IO
Imports VeldeFen.modFilesize
Imports VeldeFen.modGetSetRegistry
Imports VeldeFen.modCryptString
Imports VeldeFen.modGlobals
''' <summary>
''' Form that asks a web service for the newest version of the node program and, if it is newer than
''' the running one, downloads the update file into the temp folder on BackgroundWorker1. Load
''' starts timStart, the first tick runs ReaderVersionDatenlesen, butWeiter starts the worker, and
''' the worker passes progress and completion back to the UI thread through Me.Invoke. The outcome
''' is written to aktLizenzPur.Status as "Close" or "Update" before the form closes.
''' </summary>
Public Class frmKnotenUpdate
    ''' <summary>
    ''' The delegate that points to the safe methods
    ''' </summary>
    Delegate Sub DownloadCompleteSafe(ByVal cancelled As Boolean)
    ''' <summary>
    ''' Has the same signature as ChangeTexts, so the worker thread can pass progress values through
    ''' Me.Invoke; DownloadCompleteSafe does the same for DownloadComplete.
    ''' </summary>
    Delegate Sub ChangeTextsSafe(ByVal length As Long, ByVal position As Integer, ByVal percent As Integer, ByVal speed As Double)

    ''' <summary>
    ''' Must be set by the code that shows this form before any path that closes it, because those
    ''' paths write Status ("Close" or "Update") to report the result.
    ''' </summary>
    Public aktLizenzPur As clsLizenzPur

    Private bolAufbau As Boolean
    ''' <summary>
    ''' Makes timStart_Tick run the version check only once per start; butProxy_Click sets it back
    ''' to True to run the check again.
    ''' </summary>
    Private bolFirstTime As Boolean = True

    ''' <summary>
    ''' Decrypted answer from the service; the path is the address the worker downloads from.
    ''' </summary>
    Private strSYSLocalVersion As String
    Private strSYSLocalPfad As String
    ''' <summary>
    ''' Size in bytes reported by the service; it is used only to extend the message when it is
    ''' greater than zero.
    ''' </summary>
    Private dblSYSFileSize As Long

    ''' <summary>
    ''' True only after the server version was found newer. It decides whether butWeiter starts the
    ''' download or just closes the form, and butWeiter_Click clears it at once so the download can
    ''' start only once.
    ''' </summary>
    Private bolUpdateAble As Boolean = False
    ''' <summary>
    ''' True while the worker downloads. It makes butAbbruch request cancellation instead of
    ''' closing, and makes FormClosing refuse to close.
    ''' </summary>
    Private bolUpdateInProgess As Boolean = False

    ''' <summary>
    ''' Set in butWeiter_Click before the worker starts; the worker joins it with strSYSUpdateDatei
    ''' to get the target file.
    ''' </summary>
    Private strTempPath As String

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form- Designer erforderlich.
        InitializeComponent()

        'Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.Icon = My.Resources.Resources.RENBEDORIcon

        ' All buttons stay hidden until the version check decides which ones apply.
        butProxy.Visible = False
        butAbbruch.Visible = False
        pgbDetail.Visible = False
        butWeiter.Visible = False

        lblNachrichten.Text = "Es werden Updates gesucht." & vbNewLine & vbNewLine & "Bitte warten...."
    End Sub

    Private Sub frmReaderUpdate_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub

    ''' <summary>
    ''' The check runs from a timer rather than from Load, so the form is already shown with the
    ''' wait message; DoEvents and Refresh paint it before the blocking service call on the UI
    ''' thread.
    ''' </summary>
    Private Sub timStart_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timStart.Tick
        If bolFirstTime = True Then
            bolFirstTime = False
            ' The timer is stopped before DoEvents so that a further tick cannot be processed
            ' while the check is running.
            timStart.Stop()
            timStart.Enabled = False

            System.Windows.Forms.Application.DoEvents()
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            ReaderVersionDatenlesen()
        End If
    End Sub

    Private Sub frmReaderUpdate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        timStart.Enabled = True
        timStart.Start()
    End Sub

    ''' <summary>
    ''' While the worker is busy, closing requests cancellation. During a download the close is
    ''' refused, so the worker can close its streams, delete the partial file and close the form
    ''' itself.
    ''' </summary>
    Private Sub frmReaderUpdate_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If BackgroundWorker1.IsBusy = True Then
            BackgroundWorker1.CancelAsync()
            If bolUpdateInProgess = True Then e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Shows the configuration dialog modally, reloads the proxy data, resets the UI and arms the
    ''' timer again, so the check is repeated with the new settings.
    ''' </summary>
    Private Sub butProxy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butProxy.Click
        Dim frmKonfig As New frmOPTKonfiguration

        frmKonfig.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        frmKonfig.MaximizeBox = False
        frmKonfig.MinimizeBox = False
        frmKonfig.ShowInTaskbar = False
        frmKonfig.ControlBox = False
        frmKonfig.StartPosition = FormStartPosition.CenterParent
        frmKonfig.ShowDialog(Me)

        Call GetProxydaten()

        butProxy.Visible = False
        butAbbruch.Visible = False
        pgbDetail.Visible = False
        butWeiter.Visible = False

        lblNachrichten.Text = "Es werden Updates gesucht." & vbNewLine & vbNewLine & "Bitte warten...."
        bolFirstTime = True
        timStart.Enabled = True
        timStart.Start()
    End Sub

    ''' <summary>
    ''' During a download this only requests cancellation; the worker sees CancellationPending at
    ''' the next loop pass and closes the form itself.
    ''' </summary>
    Private Sub butAbbruch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAbbruch.Click
        If bolUpdateInProgess = True Then
            BackgroundWorker1.CancelAsync()
        Else
            aktLizenzPur.Status = "Close"
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the UI thread and blocks it while CheckKnotenVersion(1) is called. It decrypts the
    ''' version and path with strClientInfoDecrypt and compares the version numerically with
    ''' strSYSVeldeFenVersion.
    ''' </summary>
    Private Sub ReaderVersionDatenlesen()
        Dim ws As RENBEDORService = Nothing
        Dim strInfos As ReaderVersion

        Me.Cursor = Cursors.WaitCursor

        Try
            ws = New RENBEDORService
            strInfos = ws.CheckKnotenVersion(1)
            strSYSLocalVersion = strClientInfoDecrypt(strInfos.strVersion)
            strSYSLocalPfad = strClientInfoDecrypt(strInfos.strPfad)
            dblSYSFileSize = strInfos.dblFileSize

        Catch ex As Exception
            ' On connection failure it offers the proxy button to retry and the cancel button;
            ' GoTo endsub skips the comparison but still restores the cursor.
            lblNachrichten.Text = "Die Verbindung mit dem RENBEDOR-Service konnte nicht hergestellt werden." & vbNewLine & vbNewLine & _
                                  "Falls Sie einen Proxy-Server verwenden, überprüfen Sie bitte die Daten unter Proxy Einstellungen."

            butProxy.Visible = True
            butAbbruch.Visible = True
            pgbDetail.Visible = False
            butWeiter.Visible = False

            ws.Dispose()
            GoTo endsub
        End Try

        Try

            ' An empty decrypted version means the answer cannot be used; the buttons keep their
            ' current visibility in this branch.
            If strSYSLocalVersion = "" Then
                lblNachrichten.Text = "Es konnte die aktuelle Version des RENBEDOR Knoten Programmes nicht ausgelesen." & vbNewLine & vbNewLine & _
                                      "Versuche Sie es bitte in Kürze nochmals."

            Else
                Dim dblServerVersion As Long
                Dim dblMyVersion As Long
                Dim strMyVersion As String

                strMyVersion = strSYSVeldeFenVersion

                ' Both strings are turned into comparable numbers, e.g. "2.5.13" gives 20513 and
                ' "2.10.0" gives 21000, so 2.10.0 counts as newer even though a text comparison
                ' would rank it lower.
                dblMyVersion = MakeMySoftwareVersion(strMyVersion)
                dblServerVersion = MakeServerSoftwareVersion(strSYSLocalVersion)

                ' An equal or older server version counts as current; butWeiter then closes the
                ' form because bolUpdateAble is False.
                If dblServerVersion > dblMyVersion Then
                    lblNachrichten.Text = "Es ist eine neuere Version des RENBEDOR Knoten Programmes vorhanden (" & strSYSLocalVersion & ")." & vbNewLine

                    If dblSYSFileSize > 0 Then
                        lblNachrichten.Text = lblNachrichten.Text & "Die Größe der Datei beträgt " & GetFileSizeKB(dblSYSFileSize) & "." & vbNewLine
                    End If

                    lblNachrichten.Text = lblNachrichten.Text & "Mit dem Button [Weiter] wird der Download und die Installation gestartet."

                    butAbbruch.Visible = True
                    butWeiter.Visible = True

                    butProxy.Visible = False
                    pgbDetail.Visible = False
                    bolUpdateAble = True
                    bolUpdateInProgess = False

                Else
                    lblNachrichten.Text = "Die verwendete Version des RENBEDOR Knoten Programmes ist aktuell."
                    bolUpdateAble = False
                    bolUpdateInProgess = False
                    butAbbruch.Visible = False
                    butWeiter.Visible = True
                    butProxy.Visible = False
                    pgbDetail.Visible = False

                    Me.Refresh()

                End If

            End If

        Catch ex As Exception
            ' Reached for example when a version part is not numeric and CLng throws; only the
            ' cancel button is offered.
            bolUpdateAble = False
            bolUpdateInProgess = False
            lblNachrichten.Text = "Es ist ein Fehler aufgetreten:" & vbNewLine & vbNewLine & ex.Message
            butAbbruch.Visible = True
            butWeiter.Visible = False
            butProxy.Visible = False
            pgbDetail.Visible = False

        End Try

endsub:

        Me.Cursor = Cursors.Default

    End Sub


    ''' <summary>
    ''' Has two roles, chosen by bolUpdateAble: start the download or close the form.
    ''' </summary>
    Private Sub butWeiter_Click(sender As Object, e As EventArgs) Handles butWeiter.Click
        If bolUpdateAble = True Then
            bolUpdateAble = False
            strTempPath = System.IO.Path.GetTempPath()

            ' An update file left from an earlier run is deleted first. If that fails, the method
            ' stops with a message and leaves Weiter visible; since bolUpdateAble is already
            ' False, Weiter now closes the form.
            If System.IO.File.Exists(System.IO.Path.Combine(strTempPath, strSYSUpdateDatei)) = True Then

                Try

                    System.IO.File.Delete(System.IO.Path.Combine(strTempPath, strSYSUpdateDatei))
                Catch ex As Exception
                    lblNachrichten.Text = "Die Update-Datei konnte nicht kopiert werden!" & vbNewLine & vbNewLine & _
                    "Das Update kann nicht durchgeführt werden!"

                    butAbbruch.Visible = False
                    butWeiter.Visible = True
                    butProxy.Visible = False
                    pgbDetail.Visible = False

                    Exit Sub
                End Try

            End If

            ' Set before RunWorkerAsync so that the cancel button and FormClosing treat the form
            ' as busy from the start.
            bolUpdateInProgess = True

            butAbbruch.Visible = True
            butWeiter.Visible = False
            butProxy.Visible = False
            pgbDetail.Visible = True

            BackgroundWorker1.RunWorkerAsync()

        Else
            butAbbruch.Visible = False
            butWeiter.Visible = False
            butProxy.Visible = False
            pgbDetail.Visible = False

            aktLizenzPur.Status = "Close"
            Me.Close()

        End If
    End Sub

    ''' <summary>
    ''' Splits on "." and weights the first three parts by 10000, 100 and 1; further parts are
    ''' ignored and missing ones add 0, so "3" gives 30000. The ordering is correct only while the
    ''' second and third parts stay below 100.
    ''' </summary>
    Private Function MakeMySoftwareVersion(ByVal strAktMyVersion As String) As Long
        Dim strVersionAll() As String
        Dim strZiffer As String = ""
        Dim lngZiffer As Long
        Dim lngVersion1 As Long
        Dim lngVersion2 As Long
        Dim lngVersion3 As Long
        Dim lngAktVersion As Long

        strVersionAll = Split(strAktMyVersion, ".")
        lngVersion1 = 0
        lngVersion2 = 0
        lngVersion3 = 0
        lngAktVersion = 0
        lngZiffer = 1

        For Each strZiffer In strVersionAll

            Select Case lngZiffer
                Case 1
                    lngVersion1 = CLng(strZiffer) * 10000

                Case 2
                    lngVersion2 = CLng(strZiffer) * 100

                Case 3
                    lngVersion3 = CLng(strZiffer)

            End Select

            lngZiffer = lngZiffer + 1
        Next strZiffer

        lngAktVersion = lngVersion1 + lngVersion2 + lngVersion3

        Return lngAktVersion

    End Function

    ''' <summary>
    ''' Uses the same encoding as MakeMySoftwareVersion; both must stay in step or the comparison in
    ''' ReaderVersionDatenlesen would be skewed.
    ''' </summary>
    Private Function MakeServerSoftwareVersion(ByVal strAktServerVersion As String) As Long
        Dim strVersionAll() As String
        Dim strZiffer As String = ""
        Dim lngZiffer As Long
        Dim lngVersion1 As Long
        Dim lngVersion2 As Long
        Dim lngVersion3 As Long
        Dim lngAktVersion As Long

        strVersionAll = Split(strAktServerVersion, ".")
        lngVersion1 = 0
        lngVersion2 = 0
        lngVersion3 = 0
        lngAktVersion = 0
        lngZiffer = 1

        For Each strZiffer In strVersionAll

            Select Case lngZiffer
                Case 1
                    lngVersion1 = CLng(strZiffer) * 10000

                Case 2
                    lngVersion2 = CLng(strZiffer) * 100

                Case 3
                    lngVersion3 = CLng(strZiffer)

            End Select

            lngZiffer = lngZiffer + 1
        Next strZiffer

        lngAktVersion = lngVersion1 + lngVersion2 + lngVersion3

        Return lngAktVersion
    End Function

    ''' <summary>
    ''' Method that is called when downloading complete
    ''' 
    ''' </summary>
    ''' <param name="cancelled">the parameter to detect if download was cancelled or not
    ''' </param>
    Public Sub DownloadComplete(cancelled As Boolean)
        'Default state reached
        pgbDetail.Value = 0

        ' Runs on the UI thread through Invoke. Clearing the flag here lets a later close go
        ' through, which the worker's cancel path relies on when it closes the form afterwards.
        bolUpdateInProgess = False

        'If cancelled
        If cancelled = True Then

            ' In the worker's request-failure path, this text is replaced right afterwards by the
            ' server-problem message.
            lblNachrichten.Text = "Donwload abgebrochen"

            butProxy.Visible = False
            butAbbruch.Visible = True
            pgbDetail.Visible = True
            butWeiter.Visible = False

        Else
            lblNachrichten.Text = "Download erfolgreich" & vbNewLine & vbNewLine & "Installation starten in wenigen Augenblicken."

            butProxy.Visible = False
            butAbbruch.Visible = False
            pgbDetail.Visible = False
            butWeiter.Visible = False

            ' Reports "Update" only after the whole stream was written and closed.
            aktLizenzPur.Status = "Update"
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Method that is called when the text of labels are to be changed
    ''' </summary>
    ''' <param name="length">Indicates the total file length
    ''' </param>
    ''' <param name="position">Indicates the length downloded at the current point
    ''' </param>
    ''' <param name="percent">Indicates the percentage completed
    ''' </param>
    Public Sub ChangeTexts(ByVal length As Long, ByVal position As Integer, ByVal percent As Integer, ByVal speed As Double)
        ' Called through Invoke once with zeros before the loop and then after every read. A speed
        ' of -1 marks that no five-chunk measurement exists yet, e.g. a length of 2097152 shows as
        ' "2048 KB".
        lblNachrichten.Text = "Update-Download wird durchgeführt" & vbNewLine
        lblNachrichten.Text = lblNachrichten.Text & "Dateigröße: " & (Math.Round(length / 1024, 2)) & " KB" & vbNewLine
        If speed = -1 Then
            lblNachrichten.Text = lblNachrichten.Text & "Download-Geschwindigkeit: Berechnung erfolgt..."
        Else
            lblNachrichten.Text = lblNachrichten.Text & "Download-Geschwindigkeit: " & (Math.Round(speed / 1024, 2)) & " KB/s"
        End If

        lblNachrichten.Refresh()

        ' Value must lie within the progress bar range, so percent comes from ContentLength and
        ' stays 0 when the length is unknown.
        pgbDetail.Value = percent
        pgbDetail.Text = "Download " & FormatNumber(position / 1024, 0, TriState.True, TriState.True, TriState.True) & " kB von " & FormatNumber(length / 1024, 0, TriState.True, TriState.True, TriState.True) & "kB (" & percent & "%)"
        pgbDetail.Refresh()

    End Sub

    ''' <summary>
    ''' Runs on the worker thread, so every control access goes through Me.Invoke. A failed request
    ''' reports a cancelled download and then shows the server-problem message.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim FileWebRequest As System.Net.HttpWebRequest
        Dim FileWebResponse As System.Net.HttpWebResponse

        Try
            'The request to the path on the server
            FileWebRequest = System.Net.WebRequest.Create(strSYSLocalPfad)

            'The response from the server
            FileWebResponse = FileWebRequest.GetResponse()

        Catch ex As Exception
            'Invokes the delegate safely
            Me.Invoke(New frmKnotenUpdate.DownloadCompleteSafe(AddressOf DownloadComplete), True)
            ' Executed on the UI thread because the controls belong to it; it also resets both
            ' flags so that Weiter now closes the form.
            Me.Invoke(New MethodInvoker(Sub()
                lblNachrichten.Text = "Es ist ein Serverproblem aufgetreten!" & vbNewLine & vbNewLine & _
                    "Das Update kann nicht durchgeführt werden!"

                bolUpdateAble = False
                bolUpdateInProgess = False
                butAbbruch.Visible = False
                butWeiter.Visible = True
                butProxy.Visible = False
                pgbDetail.Visible = False
            End Sub))

            Exit Sub
        End Try

        Dim targetStream As System.IO.FileStream

        'To download file

        Dim fileSize As Long = FileWebResponse.ContentLength

        ' Only set when the content length is known; HttpWebResponse gives -1 when the server
        ' sends no length.
        Dim percent As Short

        'Invokes the delegate safely for Change text method
        Me.Invoke(New frmKnotenUpdate.ChangeTextsSafe(AddressOf ChangeTexts), _
        fileSize, 0, 0, 0)

        Try
            targetStream = New System.IO.FileStream(System.IO.Path.Combine(strTempPath, strSYSUpdateDatei), System.IO.FileMode.Create)

            Dim read As Integer
            Dim totalDownloadedByte As Integer = 0

            'to calculate the size&c.

            Dim sw As New Stopwatch
            Dim speed As Double = -1
            Dim loops As Integer = 0
            Dim lngLoopBytes As Long = 0

            Do
                'If the file is cancelled for download
                If BackgroundWorker1.CancellationPending Then Exit Do

                ' The stopwatch adds up only the time spent reading and writing and is reset after
                ' every five chunks.
                sw.Start()

                Dim arrBytes(4095) As Byte

                read = FileWebResponse.GetResponseStream().Read(arrBytes, 0, 4096)

                totalDownloadedByte = totalDownloadedByte + read

                ' The count is widened to Long before multiplying by 100 so the product cannot
                ' overflow Integer, e.g. 1048576 of 4194304 bytes gives 25.
                If fileSize > 0 Then percent = CShort(CLng(totalDownloadedByte) * 100 / fileSize)

                ' Progress is reported before the end check, so the last update shows the full
                ' byte count.
                Me.Invoke(New frmKnotenUpdate.ChangeTextsSafe(AddressOf ChangeTexts), _
                    fileSize, totalDownloadedByte, percent, speed)

                ' A read of 0 bytes marks the end of the response stream.
                If read = 0 Then Exit Do


                targetStream.Write(arrBytes, 0, read)
                lngLoopBytes = lngLoopBytes + read

                sw.Stop()

                loops = loops + 1
                If loops >= 5 Then
                    ' e.g. five 4096-byte chunks, 20480 bytes in 400 ms, give 51200 bytes/s, shown
                    ' as 50 KB/s.
                    speed = lngLoopBytes / (sw.ElapsedMilliseconds / 1000)
                    sw.Reset()
                    lngLoopBytes = 0
                    loops = 0
                End If


            Loop

        Finally
            'Close streams
            If targetStream IsNot Nothing Then targetStream.Close()
            ' The Finally block closes the file and the response on every exit from the loop, so
            ' the cancel path below can delete the file.
            FileWebResponse.GetResponseStream().Close()
            FileWebResponse.Close()
        End Try

        'if cancelled, the file is deleted
        If BackgroundWorker1.CancellationPending Then
            ' The partial file is removed only after its stream is closed. DownloadComplete then
            ' clears bolUpdateInProgess, so the following Close is not refused by FormClosing.
            System.IO.File.Delete(System.IO.Path.Combine(strTempPath, strSYSUpdateDatei))
            'Invokes the delegate safely
            Me.Invoke(New frmKnotenUpdate.DownloadCompleteSafe(AddressOf DownloadComplete), True)
            ' Status is written directly from the worker thread before the form is closed through
            ' Invoke.
            aktLizenzPur.Status = "Close"
            Me.Invoke(New MethodInvoker(AddressOf Me.Close))
            Exit Sub
        End If

        'All-well
        'Invokes the delegate safely
        Me.Invoke(New frmKnotenUpdate.DownloadCompleteSafe(AddressOf DownloadComplete), False)
    End Sub

End Class

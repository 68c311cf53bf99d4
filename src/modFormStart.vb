''' <summary>
''' Saves and restores the main form's start position, window state and bounds as one pipe-separated
''' string of six fields: start position, state, top, left, width and height. SetFormStart builds
''' the string from modGlobals.aktfrmHaupt and passes it to RegDatenschreibenStart. GetFormStart
''' reads it back through RegDatenlesenStart and applies it to the same form, which must happen
''' before the form is shown for StartPosition to take effect.
''' </summary>
Module modFormStart

  Public Function GetFormStart() As Boolean
    Dim sngTop As Long
    Dim sngLeft As Long
    Dim sngWidth As Long
    Dim sngHeight As Long

    Dim intWindowState As Short
    Dim intStartPosition As Short
    Dim strStart As String
    Dim ShortPos As Short

    intWindowState = 0 'Normale Fenstergröße
    strStart = modGetSetRegistry.RegDatenlesenStart()
    ' The form is left untouched when the string is empty (no file or a read error) or does not
    ' have exactly six fields. Fields 2 to 5 must be numeric, because CLng throws otherwise and
    ' nothing here catches it.
    If strStart <> "" Then
      'Entpacken
      ShortPos = 0
      Dim words() As String = Split(strStart, "|")
      If words.Length = 6 Then
        Dim Wort As String
        For Each Wort In words
          ' ShortPos is the field index, so "0|0|100|50|800|600" gives state Normal, Top 100, Left
          ' 50, Width 800 and Height 600. Unknown codes in the first two fields keep their
          ' defaults.
          Select Case ShortPos
            Case 0
              Select Case Wort
                Case "0"
                  intStartPosition = 0
                Case "1"
                  intStartPosition = 1
                Case "2"
                  intStartPosition = 2
                Case "3"
                  intStartPosition = 3
                Case "4"
                  intStartPosition = 4
              End Select
            Case 1
              Select Case Wort
                Case "0"
                  intWindowState = 0 'Normale Fenstergröße
                Case "1"
                  intWindowState = 1 'Minimiert
                Case "2"
                  intWindowState = 2 'Maximiert
              End Select
            Case 2
              sngTop = CLng(Wort)
            Case 3
              sngLeft = CLng(Wort)
            Case 4
              sngWidth = CLng(Wort)
            Case 5
              sngHeight = CLng(Wort)
          End Select
          ShortPos += 1
        Next
        ' A saved minimized state (1) reopens as Normal at the stored bounds. A negative top or
        ' left, as on a monitor left of the primary one, is clamped to 0; width and height are
        ' applied as stored.
        Select Case intWindowState
          Case 0, 1 'NORMAl, MINIMIert
            modGlobals.aktfrmHaupt.StartPosition = FormStartPosition.Manual
            modGlobals.aktfrmHaupt.WindowState = FormWindowState.Normal
            If sngTop > 0 Then
              modGlobals.aktfrmHaupt.Top = sngTop
            Else
              modGlobals.aktfrmHaupt.Top = 0
            End If

            If sngLeft > 0 Then
              modGlobals.aktfrmHaupt.Left = sngLeft
            Else
              modGlobals.aktfrmHaupt.Left = 0
            End If

            modGlobals.aktfrmHaupt.Width = sngWidth
            modGlobals.aktfrmHaupt.Height = sngHeight
          Case 2 'MAXimiert
            ' Only the state is set here; the stored normal bounds stay in the settings for
            ' SetFormStart to carry forward.
            modGlobals.aktfrmHaupt.StartPosition = FormStartPosition.Manual
            modGlobals.aktfrmHaupt.WindowState = FormWindowState.Maximized
        End Select
      End If
    End If

  End Function

  Public Function SetFormStart() As Boolean
    Dim sngTop As Long
    Dim sngLeft As Long
    Dim sngWidth As Long
    Dim sngHeight As Long
    Dim ShortPos As Short

    Dim intWindowState As Short   'Normal=0,Minimized=1,Maximized=2
    '
    sngTop = modGlobals.aktfrmHaupt.Top
    sngLeft = modGlobals.aktfrmHaupt.Left
    sngWidth = modGlobals.aktfrmHaupt.Width
    sngHeight = modGlobals.aktfrmHaupt.Height
    ' While the form is minimized, Top, Left, Width and Height do not describe its normal window,
    ' so RestoreBounds is saved instead.
    If modGlobals.aktfrmHaupt.WindowState = FormWindowState.Minimized Then
      sngTop = modGlobals.aktfrmHaupt.RestoreBounds.Top
      sngLeft = modGlobals.aktfrmHaupt.RestoreBounds.Left
      sngWidth = modGlobals.aktfrmHaupt.RestoreBounds.Width
      sngHeight = modGlobals.aktfrmHaupt.RestoreBounds.Height
    End If

    Dim strNewStart As String
    ' GetHashCode of these Integer-based enums yields their numeric value, so Maximized gives 2,
    ' matching the codes GetFormStart parses.
    Dim intStartPosition As Short = CShort(modGlobals.aktfrmHaupt.StartPosition.GetHashCode())
    intWindowState = CShort(modGlobals.aktfrmHaupt.WindowState.GetHashCode())
    ' A maximized form's bounds cover the screen, so the previously stored normal bounds are
    ' written again instead. For example, stored "0|0|100|50|800|600" becomes "0|2|100|50|800|600"
    ' while maximized. With no stored data, the current bounds are used.
    If intWindowState = 2 Then 'Maximized
      'Position beim Start holen, weil die nicht verändert wurde
      'die aktuelle BildschirmPosition wurde gemerkt
      Dim strStart As String = modGetSetRegistry.RegDatenlesenStart()
      If strStart <> "" Then
        'Entpacken
        ShortPos = 0
        Dim words() As String = Split(strStart, "|")
        If words.Length = 6 Then
          Dim Wort As String
          For Each Wort In words
            Select Case ShortPos
              Case 2
                sngTop = CLng(Wort)
              Case 3
                sngLeft = CLng(Wort)
              Case 4
                sngWidth = CLng(Wort)
              Case 5
                sngHeight = CLng(Wort)
            End Select
            ShortPos += 1
          Next
        End If
      End If
    End If

    'Packen
    strNewStart = ""
    strNewStart = modGlobals.aktfrmHaupt.StartPosition.GetHashCode.ToString
    strNewStart = strNewStart + "|" & modGlobals.aktfrmHaupt.WindowState.GetHashCode.ToString
    strNewStart = strNewStart + "|" & CStr(sngTop)
    strNewStart = strNewStart + "|" & CStr(sngLeft)
    strNewStart = strNewStart + "|" & CStr(sngWidth)
    strNewStart = strNewStart + "|" & CStr(sngHeight)
    Call modGetSetRegistry.RegDatenschreibenStart(strNewStart)

  End Function

End Module

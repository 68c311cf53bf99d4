''' <summary>
''' Builds the disclaimer shown to the user as one complete RTF document string, assembled line by
''' line and returned unchanged on every call.
''' </summary>
Module modSchowLizenz

    Public Function GetLizenzText() As String

        ' The header declares code page 1252, so non-ASCII letters in the text are written as \'hh
        ' hex escapes. New text must be escaped the same way or it will not render as intended.
        Dim strLizenzText As String = "{\rtf1\ansi\ansicpg1252\deff0\deflang3079{\fonttbl{\f0\fswiss\fprq2\fcharset0 Arial;}{\f1\fnil\fcharset0 Calibri;}}" & vbCrLf
        strLizenzText = strLizenzText & "{\*\generator Msftedit 5.41.21.2510;}\viewkind4\uc1\pard\ul\f0\fs20 Haftungsausschluss\par" & vbCrLf
        strLizenzText = strLizenzText & "\ulnone\par" & vbCrLf

        strLizenzText = strLizenzText & "Das Programm RENBEDOR-Knoten ist ein Hilfsprogramm zur Berechnung der Leistungsf\'e4higkeit von Kreuzungen und T-Kreuzungen gem\'e4\'df RVS 03.05.12 sowie zur Berechnung der Leistungsf\'e4higkeit von einstreifigen Kreisverkehren gem\'e4\'df RVS 03.05.14. Das Programm RENBEDOR-Knoten ist nicht Bestandteil der RVS 03.05.12 und RVS 03.05.14, welche separat auf www.renbedor.at bezogen werden k\'f6nnen.\par" & vbCrLf
        strLizenzText = strLizenzText & "\par" & vbCrLf

        strLizenzText = strLizenzText & "Die RENBEDOR geht davon aus, dass das Programm korrekt funktioniert, haftet aber nicht f\'fcr die Richtigkeit der Berechnungen und \'fcbernimmt keine Gew\'e4hrleistung f\'fcr einen dauerhaften, st\'f6rungsfreien Betrieb des Programms. Die RENBEDOR \'fcbernimmt weiters keinerlei Verantwortung f\'fcr irgendwelche Konsequenzen bzw. Sch\'e4den, die aus der Verwendung des Programms entstehen. Die volle Verantwortung f\'fcr die Benutzung des Programms liegt beim Anwender.\par" & vbCrLf
        strLizenzText = strLizenzText & "\par" & vbCrLf

        strLizenzText = strLizenzText & "Die Anwendung des Programms RENBEDOR-Knoten setzt die genaue Kenntnis der RVS 03.05.12 bzw. RVS 03.05.14 sowie ein Basiswissen \'fcber die theoretischen Grundlagen zur Berechnung der Leistungsf\'e4higkeit von Knotenpunkten voraus. \'c4nderungen der Berechnungsparameter stellen auf jeden Fall eine Abweichung von der RVS 03.05.12 bzw. RVS 03.05.14 dar.\par" & vbCrLf
        strLizenzText = strLizenzText & "\par" & vbCrLf

        strLizenzText = strLizenzText & "Die Anwendung des Programms RENBEDOR-Knoten ersetzt nicht den h\'e4ndischen Nachweis der Leistungsf\'e4higkeit von Kreuzungen und T-Kreuzungen gem\'e4\'df RVS 03.05.12 sowie den h\'e4ndischen Nachweis der Leistungsf\'e4higkeit von einstreifigen Kreisverkehren gem\'e4\'df RVS 03.05.14. Es gelten alle Angaben bzw. Einschr\'e4nkungen der jeweils aktuellen Ausgabe der RVS 03.05.12 und RVS 03.05.14.\par" & vbCrLf
        strLizenzText = strLizenzText & "\par" & vbCrLf


        ' This line has no \par of its own; the \par at the end of the next line ends this
        ' paragraph.
        strLizenzText = strLizenzText & "Es gelten die AGB der RENBEDOR, einzusehen auf www.renbedor.at." & vbCrLf

        ' Switches to the second font at 11 point (fs22) with paragraph spacing for the closing
        ' empty paragraph.
        strLizenzText = strLizenzText & "\pard\sa200\sl276\slmult1\lang7\f1\fs22\par" & vbCrLf
        ' Closes the group opened by {\rtf1; without it the document is unbalanced.
        strLizenzText = strLizenzText & "}" & vbCrLf


        Return strLizenzText

    End Function

End Module

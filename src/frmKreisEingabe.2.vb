' Fills the form's input controls from the first row of the "Knoten" table in dsKnoten, then sets
' the relation count from the first "KnotenKreis" row when that row exists.
Partial Public Class frmKreisEingabe
    Inherits System.Windows.Forms.Form

    Private WithEvents dgErgebnis As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents dgTest As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents txiInput As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents dgErgebnis2 As Infragistics.Win.UltraWinGrid.UltraGrid

    ''' <summary>
    ''' Only row 0 of each table is read, and the whole method does nothing when "Knoten" has no
    ''' rows.
    ''' </summary>
    Private Sub Datenlesen()

        If dsKnoten.Tables("Knoten").Rows.Count > 0 Then

            With dsKnoten.Tables("Knoten").Rows(0)

                If Not IsDBNull(.Item("Knotenpunkt")) Then
                    txtKnotenpunkt.Text = .Item("Knotenpunkt")
                End If

                If Not IsDBNull(.Item("Datengrundlage")) Then
                    txtDatengrundlage.Text = .Item("Datengrundlage")
                End If

                If Not IsDBNull(.Item("Fahrzeugeingabe")) Then
                    ' Only a value of 1 selects the first option; any other non-null value selects
                    ' the second, and null leaves both as they were.
                    If .Item("Fahrzeugeingabe") = 1 Then
                        optFahrzeugeingabe1.Checked = True
                    Else
                        optFahrzeugeingabe2.Checked = True
                    End If
                End If

                ' The reset keeps a stale count from showing when "KnotenKreis" is empty or its
                ' value is null.
                cmbAnzahlRelationen.Value = 0

                If dsKnoten.Tables("KnotenKreis").Rows.Count > 0 Then


                    ' This inner With shadows the outer one, so .Item here reads the KnotenKreis
                    ' row.
                    With dsKnoten.Tables("KnotenKreis").Rows(0)


                        If Not IsDBNull(.Item("AnzahlRelationen")) Then
                            cmbAnzahlRelationen.Value = .Item("AnzahlRelationen")
                        End If

                    End With

                End If

            End With
        End If

    End Sub


End Class

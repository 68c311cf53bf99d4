' Fills the node-entry form from the first row of the "Knoten" table. Datenlesen walks the
' controls on the input panel and the geometry and traffic-stream tabs, and passes each one to
' DatenlesenControl. DatenlesenControl uses the control's three-letter prefix to decide how to
' fill it, and the rest of its name as the column to read. It then fills the five grids through
' the DatenlesenVG routines. DBDatentableLeeren removes the five per-stream tables from the
' dataset.
Option Explicit On
Partial Public Class frmKnotenEingabe
    Inherits System.Windows.Forms.Form

    Private Sub DBDatentableLeeren()
        ' Removal goes in order, and any failure jumps straight to the message box, so tables
        ' later in the list stay in the dataset and AcceptChanges is not run.
        Try
            dsKnoten.Tables.Remove("tblKnotenVerkehrstrom")
            dsKnoten.Tables.Remove("tblKnotenPKWEinheit")
            dsKnoten.Tables.Remove("tblKnotenZeitluecke")
            dsKnoten.Tables.Remove("tblKnotenWartezeit")
            dsKnoten.Tables.Remove("tblKnotenVerzoegerung")
            dsKnoten.AcceptChanges()
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        End Try
    End Sub


    Private Sub Datenlesen()
        Dim aktSteuerelement As Control
        Dim drKnoten As DataRow

        ' Every control reads the same single row, the first in the table.
        drKnoten = dsKnoten.Tables("Knoten").Rows(0)
        For Each aktSteuerelement In panEingabe.Controls
            DatenlesenControl(aktSteuerelement, drKnoten)
        Next
        For Each aktSteuerelement In tabGeometrie.Controls
            DatenlesenControl(aktSteuerelement, drKnoten)
        Next
        For Each aktSteuerelement In tabVerkehrsstroeme.Controls
            DatenlesenControl(aktSteuerelement, drKnoten)
        Next
        DatenlesenVGVerkehrsstrom()
        DatenlesenVGPKWEinheit()
        DatenlesenVGZeitluecke()
        DatenlesenVGWartezeit()
        DatenlesenVGVerzoegerung()
    End Sub

    Private Sub DatenlesenControl(ByRef aktSteuerelement As Control, ByRef drKnoten As DataRow)
        Dim Name As String
        Dim aktSteuerelementTmp As Control

        Name = aktSteuerelement.Name.ToString
        ' For example, "txtBreite" gives the prefix "txt" and the column "Breite".
        Select Case Name.Substring(0, 3)
            Case "txs"  'TextLookUp
                Name = Name.Substring(3, Name.Length - 3)
                ' A "txs" control is cleared when the column is DBNull, whereas a "txt" control
                ' keeps whatever text it already had.
                If IsDBNull(drKnoten.Item(Name)) Then
                    aktSteuerelement.Text = ""
                Else
                    aktSteuerelement.Text = drKnoten.Item(Name).ToString
                End If
            Case "txt"  'Textbox
                Name = Name.Substring(3, Name.Length - 3)
                If IsDBNull(drKnoten.Item(Name)) Then
                Else
                    aktSteuerelement.Text = drKnoten.Item(Name).ToString
                End If
            Case "chk"  'Checkbox
                Name = Name.Substring(3, Name.Length - 3)
                Dim chkSteuerelement As CheckBox = CType(aktSteuerelement, CheckBox)
                If IsDBNull(drKnoten.Item(Name)) Then
                Else
                    ' The comparison with True is late-bound, so the stored value is converted
                    ' before it is compared.
                    If drKnoten.Item(Name) = True Then
                        chkSteuerelement.Checked = True
                    Else
                        chkSteuerelement.Checked = False
                    End If
                End If
            Case "opt"  'Optionbutton
                Name = Name.Substring(3, Name.Length - 3)
                ' Only the button ending in "1" reads the column, which covers the whole pair. A
                ' value of 1 checks it. Any other value looks up the button ending in "2" through
                ' FindControl and checks that one. For example, "optX1" with X = 2 checks "optX2".
                If Name.Substring(Name.Length - 1, 1) = "1" Then
                    Name = Name.Substring(0, Name.Length - 1)
                    Dim raoSteuerelement As RadioButton = CType(aktSteuerelement, RadioButton)
                    If IsDBNull(drKnoten.Item(Name)) Then
                    Else
                        If drKnoten.Item(Name) = 1 Then
                            raoSteuerelement.Checked = True
                        Else
                            raoSteuerelement = CType(FindControl("opt" & Name & "2"), RadioButton)
                            raoSteuerelement.Checked = True
                        End If
                    End If
                End If
            Case "cmb"  'Combobox
                Name = Name.Substring(3, Name.Length - 3)
                ' These two combo boxes are skipped here, so they are not set from the row.
                Select Case Name
                    Case "IDStrassenkategorie"
                    Case "VP"
                    Case Else
                        Dim cmbSteuerelement As ComboBox = CType(aktSteuerelement, ComboBox)
                        If IsDBNull(drKnoten.Item(Name)) Then
                            cmbSteuerelement.SelectedIndex = 0
                        Else
                            ' Stored values start at 1 while list indexes start at 0, so a value
                            ' of 3 selects index 2. A DBNull value selects the first entry.
                            cmbSteuerelement.SelectedIndex = CInt(drKnoten.Item(Name) - 1)
                        End If
                End Select
            Case Else
                ' Any other prefix is ignored unless the name starts with "gb". Those group boxes
                ' are searched recursively with the same row, so controls nested inside them are
                ' filled too.
                If (aktSteuerelement.Name.ToString.Substring(0, 2) = "gb") Then
                    For Each aktSteuerelementTmp In aktSteuerelement.Controls
                        DatenlesenControl(aktSteuerelementTmp, drKnoten)
                    Next
                End If
        End Select
    End Sub

End Class

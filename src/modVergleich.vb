''' <summary>
''' Checks whether the calculation parameters stored in a node dataset still equal the built-in
''' defaults. CheckParameter builds a private DataSet with one reference row per parameter table. It
''' compares that row column by column against row 0 of the same-named table in dsKnoten, in the
''' fixed order tblKnotenVerkehrstrom, tblKnotenPKWEinheit, tblKnotenZeitluecke, tblKnotenWartezeit,
''' tblKnotenVerzoegerung. The first mismatch ends the check with False, and later tables are not
''' read. True means every reference column matched.
''' </summary>
Module modVergleich

    ''' <summary>
    ''' dsKnoten is only read, never reassigned or changed, despite ByRef. Only columns defined in
    ''' the reference tables are compared, so extra columns in dsKnoten are ignored.
    ''' </summary>
    Public Function CheckParameter(ByRef dsKnoten As DataSet) As Boolean

        Dim dsCHK As DataSet
        Dim tblCHK As DataTable
        Dim tbl As DataTable
        Dim col As DataColumn
        Dim rowCHK As DataRow
        Dim row As DataRow

        ' Starts True and is set False only on a mismatch; the Catch path returns False directly.
        Dim bolCheckParameterOK As Boolean = True


        ' A missing table, an empty table (Rows(0)), a missing column or a DBNull value that CSng
        ' cannot convert all throw. Each shows the message and returns False, as the
        ' parameters were not fully checked.
        Try

            ' The reference tables live in this local DataSet, separate from dsKnoten, and are
            ' cleared and disposed at the end on the normal and mismatch paths.
            dsCHK = New DataSet
            dsCHK.Tables.Add("tblKnotenVerkehrstrom")

            tbl = dsCHK.Tables("tblKnotenVerkehrstrom")
            ' Type.GetType with a full framework type name gives the column's data type. This
            ' table's single column is Int64, so the default 1800 is stored as a whole number.
            col = dsCHK.Tables("tblKnotenVerkehrstrom").Columns.Add("Verkehrsstrom", Type.GetType("System.Int64"))

            'Std - mit DEF
            row = tbl.NewRow()
            row.BeginEdit()
            row("Verkehrsstrom") = 1800
            row.EndEdit()
            tbl.Rows.Add(row)

            'Istws
            tblCHK = dsKnoten.Tables("tblKnotenVerkehrstrom")
            ' Reads the user's values from the same-named table of dsKnoten; tblCHK and rowCHK are
            ' reused for each later table.
            rowCHK = tblCHK.Rows(0)
            row = tbl.Rows(0)

            ' Iterates the reference table's columns, so adding a parameter means adding its
            ' column and default here. col.Caption equals the column name because no caption is
            ' set.
            For Each col In tbl.Columns
                ' Both sides are converted to Single and formatted to two decimals before being
                ' compared as strings, so differences below the rounding count as equal: 1800 and
                ' 1800.004 both become "1800.00".
                If Format(CSng(row(col.Caption)), "#.00") = Format(CSng(rowCHK(col.Caption)), "#.00") Then
                Else
                    bolCheckParameterOK = False
                    ' Exit Try jumps past End Try to the cleanup and returns the False just set,
                    ' skipping all later tables.
                    Exit Try
                End If
            Next


            ' ****************************

            dsCHK.Tables.Add("tblKnotenPKWEinheit")

            tbl = dsCHK.Tables("tblKnotenPKWEinheit")
            col = dsCHK.Tables("tblKnotenPKWEinheit").Columns.Add("Fahrrad", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenPKWEinheit").Columns.Add("Motorrad", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenPKWEinheit").Columns.Add("PKW", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenPKWEinheit").Columns.Add("LKW", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenPKWEinheit").Columns.Add("LKWLang", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenPKWEinheit").Columns.Add("Fahrzeug", Type.GetType("System.Single"))

            'Std - mit DEF
            row = tbl.NewRow()
            ' These defaults are assigned as Double literals into Single columns, so each is
            ' stored rounded to Single. Comparing the formatted text hides that: 1.1 as a Single
            ' formats as "1.10", just like a Double 1.1 in dsKnoten.
            row.BeginEdit()
            ' Format "#.00" writes 0.5 as ".50" without a leading zero. Both sides use the same
            ' pattern, so the comparison still matches.
            row("Fahrrad") = 0.5
            row("Motorrad") = 1
            row("PKW") = 1
            row("LKW") = 1.5
            row("LKWLang") = 2
            row("Fahrzeug") = 1.1
            row.EndEdit()
            tbl.Rows.Add(row)

            'Istws
            tblCHK = dsKnoten.Tables("tblKnotenPKWEinheit")
            rowCHK = tblCHK.Rows(0)
            row = tbl.Rows(0)

            For Each col In tbl.Columns
                If Format(CSng(row(col.Caption)), "#.00") = Format(CSng(rowCHK(col.Caption)), "#.00") Then
                Else
                    bolCheckParameterOK = False
                    Exit Try
                End If
            Next

            ' ****************************

            dsCHK.Tables.Add("tblKnotenZeitluecke")

            tbl = dsCHK.Tables("tblKnotenZeitluecke")
            ' Each column name here is also the key used to read rowCHK, so renaming a column in
            ' dsKnoten requires the same rename here.
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("GZLAaBmR", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("GZLAaBoR", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("GZLAiBmR", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("GZLAiBoR", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("GZLAI", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("GZLEaB", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("GZLEiB", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("GZLEI", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("GZKRaB", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("GZKRiB", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("GZKRI", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("GZREaB", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("GZREiB", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("GZREI", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("FZLAmR", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("FZLAoR", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("FZLAI", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("FZLEmRV", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("FZLEmRH", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("FZLEoRV", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("FZLEoRH", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("FZLEI", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("FZKRmRV", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("FZKRmRH", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("FZKRoRV", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("FZKRoRH", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("FZKRI", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("FZREmRV", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("FZREmRH", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("FZREoRV", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("FZREoRH", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenZeitluecke").Columns.Add("FZREI", Type.GetType("System.Single"))

            'Std - mit DEF
            row = tbl.NewRow()
            ' All 32 columns get a value, so the comparison loop reads no empty reference field.
            row.BeginEdit()
            row("GZLAaBmR") = 6.4
            row("GZLAaBoR") = 5.9
            row("GZLAiBmR") = 6
            row("GZLAiBoR") = 5.5
            row("GZLAI") = 5.5
            row("GZLEaB") = 7.4
            row("GZLEiB") = 6.6
            row("GZLEI") = 6.6
            row("GZKRaB") = 7
            row("GZKRiB") = 6.5
            row("GZKRI") = 6.5
            row("GZREaB") = 7.3
            row("GZREiB") = 6.5
            row("GZREI") = 6.5
            row("FZLAmR") = 2.9
            row("FZLAoR") = 2.6
            row("FZLAI") = 2.6
            row("FZLEmRV") = 3.4
            row("FZLEmRH") = 3.8
            row("FZLEoRV") = 3.4
            row("FZLEoRH") = 3.8
            row("FZLEI") = 3.8
            row("FZKRmRV") = 3.5
            row("FZKRmRH") = 4
            row("FZKRoRV") = 3.5
            row("FZKRoRH") = 4
            row("FZKRI") = 4
            row("FZREmRV") = 3.1
            row("FZREmRH") = 3.7
            row("FZREoRV") = 3.1
            row("FZREoRH") = 3.7
            row("FZREI") = 3.7
            row.EndEdit()
            tbl.Rows.Add(row)

            'Istws
            tblCHK = dsKnoten.Tables("tblKnotenZeitluecke")
            rowCHK = tblCHK.Rows(0)
            row = tbl.Rows(0)

            For Each col In tbl.Columns
                If Format(CSng(row(col.Caption)), "#.00") = Format(CSng(rowCHK(col.Caption)), "#.00") Then
                Else
                    bolCheckParameterOK = False
                    Exit Try
                End If
            Next

            ' ****************************

            dsCHK.Tables.Add("tblKnotenWartezeit")

            tbl = dsCHK.Tables("tblKnotenWartezeit")
            ' This table mixes column types: Wartezeit is Int64 while MueNull and QNull are
            ' Single. CSng in the loop brings both to one type before formatting.
            col = dsCHK.Tables("tblKnotenWartezeit").Columns.Add("Wartezeit", Type.GetType("System.Int64"))
            col = dsCHK.Tables("tblKnotenWartezeit").Columns.Add("MueNull", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenWartezeit").Columns.Add("QNull", Type.GetType("System.Single"))

            'Std - mit DEF
            row = tbl.NewRow()
            row.BeginEdit()
            row("Wartezeit") = 3600
            row("MueNull") = 1.25
            ' Example: a stored QNull of 0.804 formats as ".80" and still matches this default,
            ' whereas 0.806 formats as ".81" and fails.
            row("QNull") = 0.8
            row.EndEdit()
            tbl.Rows.Add(row)

            'Istws
            tblCHK = dsKnoten.Tables("tblKnotenWartezeit")
            rowCHK = tblCHK.Rows(0)
            row = tbl.Rows(0)

            For Each col In tbl.Columns
                If Format(CSng(row(col.Caption)), "#.00") = Format(CSng(rowCHK(col.Caption)), "#.00") Then
                Else
                    bolCheckParameterOK = False
                    Exit Try
                End If
            Next

            ' ****************************

            dsCHK.Tables.Add("tblKnotenVerzoegerung")

            tbl = dsCHK.Tables("tblKnotenVerzoegerung")
            col = dsCHK.Tables("tblKnotenVerzoegerung").Columns.Add("VP", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenVerzoegerung").Columns.Add("PHIb", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenVerzoegerung").Columns.Add("b1", Type.GetType("System.Single"))
            col = dsCHK.Tables("tblKnotenVerzoegerung").Columns.Add("b2", Type.GetType("System.Single"))

            'Std - mit DEF
            row = tbl.NewRow()
            row.BeginEdit()
            ' VP is a Single column here, so the whole number 100 compares as "100.00".
            row("VP") = 100
            row("PHIb") = 0.25
            row("b1") = 1.5
            row("b2") = 2
            row.EndEdit()
            tbl.Rows.Add(row)

            'Istws
            tblCHK = dsKnoten.Tables("tblKnotenVerzoegerung")
            rowCHK = tblCHK.Rows(0)
            row = tbl.Rows(0)

            ' This is the last table: if every column matches, control falls through End Try with
            ' the flag still True.
            For Each col In tbl.Columns
                If Format(CSng(row(col.Caption)), "#.00") = Format(CSng(rowCHK(col.Caption)), "#.00") Then
                Else
                    bolCheckParameterOK = False
                    Exit Try
                End If
            Next

        Catch exp As Exception
            ' Shows the exception text, then returns False without reaching the cleanup below.
            MessageBox.Show(exp.Message)
            Return False
        End Try

        ' Clear empties all reference tables before Dispose releases the local DataSet.
        dsCHK.Clear()
        dsCHK.Dispose()

        Return bolCheckParameterOK

    End Function

End Module

' Computes traffic figures for a junction entered on frmKnotenEingabe: per-stream and per-group
' volumes, capacities, ratios, reserves, waiting times with ratings, queue values and left-turn
' checks, written into the DataSet tables Einzelstroeme, Mischstroeme and Linksabbiege.
' StartBerechnung is the only public entry point; it chooses the stream set from optKreuzung1
' (twelve streams in four groups, otherwise six streams in three groups). It then runs a fixed
' chain of Calc steps that read form text boxes and fill module-level arrays indexed by stream or
' group number. Each step reads arrays filled by earlier ones, so the call order in
' StartBerechnung must be kept. At the end the arrays are copied into new table rows and the
' form's ListFill is called.
Option Strict Off
Option Explicit On
Module modBerechnung
	
	''' <summary>
	''' Stream and group lists for the current run. Every Calc loop iterates them, so only listed
	''' numbers are computed or written. E holds single streams and M holds groups; StartBerechnung
	''' rebuilds both on each call.
	''' </summary>
	Private aktIndexListeE As ArrayList
	Private aktIndexListeM As ArrayList
	''' <summary>
	''' Form captured by StartBerechnung. All Calc routines and both FormelWartezeit functions read
	''' their inputs from it, so none of them can run before StartBerechnung has set it.
	''' </summary>
	Private aktFRM As frmKnotenEingabe
	
	''' <summary>
	''' Pairs a stream or group number, used as the array index, with its display text. For groups
	''' the text lists the member streams, e.g. "4+5+6", and is written to the GStrom column.
	''' </summary>
	Private Structure IndexTXT
		Dim intIndex As Short
		Dim strIndex As String
	End Structure
	
	''' <summary>
	''' Per single stream, indexed 1 to 12 with slot 0 unused: summed count q, weighted volume GQ,
	''' conflicting volume qp, base capacity GL, capacity L, ratio g, p0, reserve LR, wait W, rating
	''' QS and N95. The Long arrays round any Double assigned to them, because Option Strict Off
	''' lets that narrowing pass without a cast.
	''' </summary>
	Private intEGQ(13) As Long
	Private intEq(13) As Long
	Private intEqp(13) As Long
	Private intEGL(13) As Long
	Private intEL(13) As Long
	Private intEg(13) As Double
	Private intEp0(13) As Double
	Private intELR(13) As Long
	Private intEW(13) As Double
	Private intEQS(13) As String
	Private intEN95(13) As Double
	''' <summary>
	''' The same quantities per group, indexed by the group number from aktIndexListeM (1 to 4 for
	''' the four-leg case, 1 to 3 otherwise).
	''' </summary>
	Private intMGQ(13) As Long
	Private intMGL(13) As Long
	Private intML(13) As Long
	Private intMg(13) As Double
	Private intMLR(13) As Long
	Private intMW(13) As Double
	Private intMQS(13) As String
	Private intMN95(13) As Double
	
	''' <summary>
	''' Left-turn lane lengths for streams 1 and 7, set by CalcKreuzungLaenge. CalcKreuzungL and the
	''' Misch steps compare them with the entered place counts, and CalcKreuzungLinks writes them to
	''' LAL.
	''' </summary>
	Private int1LinksabbiegLaenge As Double
	Private int7LinksabbiegLaenge As Double
	
	''' <summary>
	''' Set by CalcKreuzungL or CalcTKreuzungL when the shortened-lane formula was used for stream 1
	''' or 7. CalcKreuzungLinks turns them into the Anmerkung text.
	''' </summary>
	Private bol1Verkuerzt As Boolean
	Private bol7Verkuerzt As Boolean
	
	''' <summary>
	''' dsKnoten must already contain the three tables with the columns written below. Their old
	''' rows are cleared first, so each call replaces the previous result rather than appending to
	''' it.
	''' </summary>
	Public Sub StartBerechnung(ByRef aktFRMKnotenEingabe As frmKnotenEingabe, ByRef dsKnoten As DataSet)
		
		aktFRM = aktFRMKnotenEingabe
		aktIndexListeE = New ArrayList
		aktIndexListeM = New ArrayList
		
		Dim aktIndex As IndexTXT
		Dim intCounter As Short
		
		'--- Initialisieren
		For intCounter = 1 To 12
			' Clears slots 1 to 12 of these arrays, so streams not listed in this run read as zero
			' and hold no leftovers from an earlier run with the other junction type.
			intEGQ(intCounter) = 0
			intEq(intCounter) = 0
			intEqp(intCounter) = 0
			intEGL(intCounter) = 0
			intEL(intCounter) = 0
			intEg(intCounter) = 0
			intEp0(intCounter) = 0
			intELR(intCounter) = 0
			intEW(intCounter) = 0
			intEQS(intCounter) = ""
			intMGQ(intCounter) = 0
			intMGL(intCounter) = 0
			intML(intCounter) = 0
			intMg(intCounter) = 0
			intMLR(intCounter) = 0
			intMW(intCounter) = 0
			intMQS(intCounter) = ""
		Next 
		int1LinksabbiegLaenge = 0
		int7LinksabbiegLaenge = 0
		'---
		
		bol1Verkuerzt = False
		bol7Verkuerzt = False
		
		dsKnoten.Tables("Einzelstroeme").Clear()
		dsKnoten.Tables("Mischstroeme").Clear()
		dsKnoten.Tables("Linksabbiege").Clear()
		
		If aktFRM.optKreuzung1.Checked Then
			
			' IndexTXT is a structure, so each Add boxes a copy. Reusing the one variable with new
			' values therefore does not alter entries already in the list.
			With aktIndex
				.intIndex = 1
				.strIndex = "01"
				aktIndexListeE.Add(aktIndex)
				.intIndex = 2
				.strIndex = "02"
				aktIndexListeE.Add(aktIndex)
				.intIndex = 3
				.strIndex = "03"
				aktIndexListeE.Add(aktIndex)
				.intIndex = 4
				.strIndex = "04"
				aktIndexListeE.Add(aktIndex)
				.intIndex = 5
				.strIndex = "05"
				aktIndexListeE.Add(aktIndex)
				.intIndex = 6
				.strIndex = "06"
				aktIndexListeE.Add(aktIndex)
				.intIndex = 7
				.strIndex = "07"
				aktIndexListeE.Add(aktIndex)
				.intIndex = 8
				.strIndex = "08"
				aktIndexListeE.Add(aktIndex)
				.intIndex = 9
				.strIndex = "09"
				aktIndexListeE.Add(aktIndex)
				.intIndex = 10
				.strIndex = "10"
				aktIndexListeE.Add(aktIndex)
				.intIndex = 11
				.strIndex = "11"
				aktIndexListeE.Add(aktIndex)
				.intIndex = 12
				.strIndex = "12"
				aktIndexListeE.Add(aktIndex)
			End With 
			
			With aktIndex
				.intIndex = 1
				.strIndex = "1+2+3"
				aktIndexListeM.Add(aktIndex)
				.intIndex = 2
				.strIndex = "4+5+6"
				aktIndexListeM.Add(aktIndex)
				.intIndex = 3
				.strIndex = "7+8+9"
				aktIndexListeM.Add(aktIndex)
				.intIndex = 4
				.strIndex = "10+11+12"
				aktIndexListeM.Add(aktIndex)
			End With 
			
		Else
			
			' Three-leg case: only streams 2, 3, 4, 6, 7 and 8 are listed, so every per-stream
			' loop and every output row skips the others.
			With aktIndex
				.intIndex = 2
				.strIndex = "02"
				aktIndexListeE.Add(aktIndex)
				.intIndex = 3
				.strIndex = "03"
				aktIndexListeE.Add(aktIndex)
				.intIndex = 4
				.strIndex = "04"
				aktIndexListeE.Add(aktIndex)
				.intIndex = 6
				.strIndex = "06"
				aktIndexListeE.Add(aktIndex)
				.intIndex = 7
				.strIndex = "07"
				aktIndexListeE.Add(aktIndex)
				.intIndex = 8
				.strIndex = "08"
				aktIndexListeE.Add(aktIndex)
			End With 
			
			' Group numbers stay 1 to 3, each with two members. Group 1 (2+3) is still computed,
			' but the row filter below keeps it out of Mischstroeme.
			With aktIndex
				.intIndex = 1
				.strIndex = "2+3"
				aktIndexListeM.Add(aktIndex)
				.intIndex = 2
				.strIndex = "4+6"
				aktIndexListeM.Add(aktIndex)
				.intIndex = 3
				.strIndex = "7+8"
				aktIndexListeM.Add(aktIndex)
			End With 
			
		End If
		
		' Weighted volumes come first because every later step reads intEq or intEGQ. After that,
		' QP feeds GL, and GL feeds Laenge and L. The lane lengths feed L and LMisch, and L feeds
		' the ratios, reserves and waits. Links needs p0 and the shortened-lane flags from L, and
		' N95 needs the final capacities.
		CalcVerkehrsstaerke()
		
		If aktFRM.optKreuzung1.Checked Then
			CalcVerkehrsstaerkeMisch(1)
			CalcKreuzungQP()
			CalcKreuzungGL()
			CalcKreuzungLaenge(1)
			CalcKreuzungL()
			CalcKreuzungLMisch()
			CalcSaettigung()
			CalcLeistungReserve()
			CalcLeistungReserveMisch(1)
			CalcWartezeit()
			CalcKreuzungLinks(1, dsKnoten)
			CalcN95()
		Else
			CalcVerkehrsstaerkeMisch(2)
			CalcTKreuzungQP()
			CalcTKreuzungGL()
			CalcKreuzungLaenge(2)
			CalcTKreuzungL()
			CalcTKreuzungLMisch()
			CalcSaettigung()
			CalcLeistungReserve()
			CalcLeistungReserveMisch(2)
			CalcWartezeit()
			CalcKreuzungLinks(2, dsKnoten)
			CalcN95()
		End If
		
		Dim aktRowEinzel As DataRow
		
		' Writes one row per listed stream. Strom gets the stream number, and each array value
		' goes into the column with the matching letters.
		For	Each aktIndex In aktIndexListeE
			aktRowEinzel = dsKnoten.Tables("Einzelstroeme").NewRow
			aktRowEinzel.Item("Strom") = aktIndex.intIndex
			aktRowEinzel.Item("Q") = intEq(aktIndex.intIndex)
			aktRowEinzel.Item("GQ") = intEGQ(aktIndex.intIndex)
			aktRowEinzel.Item("qp") = intEqp(aktIndex.intIndex)
			aktRowEinzel.Item("GL") = intEGL(aktIndex.intIndex)
			aktRowEinzel.Item("L") = intEL(aktIndex.intIndex)
			aktRowEinzel.Item("g") = intEg(aktIndex.intIndex)
			aktRowEinzel.Item("p0") = intEp0(aktIndex.intIndex)
			aktRowEinzel.Item("LR") = intELR(aktIndex.intIndex)
			aktRowEinzel.Item("W") = intEW(aktIndex.intIndex)
			aktRowEinzel.Item("QS") = intEQS(aktIndex.intIndex)
			aktRowEinzel.Item("N95") = intEN95(aktIndex.intIndex)
			dsKnoten.Tables("Einzelstroeme").Rows.Add(aktRowEinzel)
		Next 
		
		Dim aktRowMische As DataRow
		
		For	Each aktIndex In aktIndexListeM
			' For the three-leg junction, group 1 is left out of the table. With optKreuzung1 all
			' four groups are written.
			If Not (aktFRM.optKreuzung2.Checked And aktIndex.intIndex = 1) Then
				aktRowMische = dsKnoten.Tables("Mischstroeme").NewRow
				aktRowMische.Item("Strom") = aktIndex.intIndex
				aktRowMische.Item("GStrom") = aktIndex.strIndex
				aktRowMische.Item("GQ") = intMGQ(aktIndex.intIndex)
				aktRowMische.Item("L") = intML(aktIndex.intIndex)
				aktRowMische.Item("g") = intMg(aktIndex.intIndex)
				aktRowMische.Item("LR") = intMLR(aktIndex.intIndex)
				aktRowMische.Item("W") = intMW(aktIndex.intIndex)
				aktRowMische.Item("QS") = intMQS(aktIndex.intIndex)
				aktRowMische.Item("N95") = intMN95(aktIndex.intIndex)
				dsKnoten.Tables("Mischstroeme").Rows.Add(aktRowMische)
			End If
		Next 
		
		' Called only after all three tables have been filled.
		aktFRM.ListFill()
		
	End Sub
	
	''' <summary>
	''' Fills intEq and intEGQ for each listed stream. Values come from text boxes named
	''' txtR&lt;number&gt;&lt;class&gt;, located through FindControl. In mode optFahrzeugeingabe1
	''' five vehicle classes are read; otherwise one total per stream is used. A box with
	''' non-numeric text makes CLng or CDbl throw, and nothing here catches it.
	''' </summary>
	Private Sub CalcVerkehrsstaerke()
		
		Dim aktIndex As IndexTXT
		'Ermittlung der Q
		If aktFRM.optFahrzeugeingabe1.Checked Then
			For	Each aktIndex In aktIndexListeE
				' intEq is the plain sum of the five class counts. All five boxes must exist for
				' every listed stream.
				intEq(aktIndex.intIndex) = CLng(aktFRM.FindControl("txtR" & aktIndex.intIndex.ToString & "Fahrrad").Text) + CLng(aktFRM.FindControl("txtR" & aktIndex.intIndex.ToString & "KFZeinspurig").Text) + CLng(aktFRM.FindControl("txtR" & aktIndex.intIndex.ToString & "PKW").Text) + CLng(aktFRM.FindControl("txtR" & aktIndex.intIndex.ToString & "LKW").Text) + CLng(aktFRM.FindControl("txtR" & aktIndex.intIndex.ToString & "LKWlang").Text)
				' Each class count is multiplied by its factor box and the products are summed.
				' Example: counts 20, 10, 300, 20 and 5 with factors 0.5, 0.5, 1, 1.5 and 2.5 give
				' intEq 355 and a weighted sum of 10 + 5 + 300 + 30 + 12.5 = 357.5, which
				' Math.Round (to even) stores as 358.
				intEGQ(aktIndex.intIndex) = Math.Round(CDbl(aktFRM.FindControl("txtR" & aktIndex.intIndex.ToString & "Fahrrad").Text) * CDbl(aktFRM.txtFahrrad.Text) + CDbl(aktFRM.FindControl("txtR" & aktIndex.intIndex.ToString & "KFZeinspurig").Text) * CDbl(aktFRM.txtMotorrad.Text) + CDbl(aktFRM.FindControl("txtR" & aktIndex.intIndex.ToString & "PKW").Text) * CDbl(aktFRM.txtPKW.Text) + CDbl(aktFRM.FindControl("txtR" & aktIndex.intIndex.ToString & "LKW").Text) * CDbl(aktFRM.txtLKW.Text) + CDbl(aktFRM.FindControl("txtR" & aktIndex.intIndex.ToString & "LKWlang").Text) * CDbl(aktFRM.txtLKWlang.Text))
			Next 
		Else
			For	Each aktIndex In aktIndexListeE
				' In single-total mode, intEq is the entered total and intEGQ is that total times
				' txtFahrzeug, rounded the same way.
				intEq(aktIndex.intIndex) = CLng(aktFRM.FindControl("txtR" & aktIndex.intIndex.ToString & "Fahrzeug").Text)
				intEGQ(aktIndex.intIndex) = Math.Round(CDbl(aktFRM.FindControl("txtR" & aktIndex.intIndex.ToString & "Fahrzeug").Text) * CDbl(aktFRM.txtFahrzeug.Text))
			Next 
		End If
		
	End Sub
	
	''' <summary>
	''' A group volume is the plain sum of its members' weighted volumes. intArt 1 selects the
	''' four-leg grouping; any other value selects the three-leg grouping.
	''' </summary>
	Private Sub CalcVerkehrsstaerkeMisch(ByVal intArt As Integer)
		If intArt = 1 Then
			intMGQ(1) = intEGQ(1) + intEGQ(2) + intEGQ(3)
			intMGQ(2) = intEGQ(4) + intEGQ(5) + intEGQ(6)
			intMGQ(3) = intEGQ(7) + intEGQ(8) + intEGQ(9)
			intMGQ(4) = intEGQ(10) + intEGQ(11) + intEGQ(12)
		Else
			intMGQ(1) = intEGQ(2) + intEGQ(3)
			intMGQ(2) = intEGQ(4) + intEGQ(6)
			intMGQ(3) = intEGQ(7) + intEGQ(8)
		End If
	End Sub
	
	''' <summary>
	''' Builds each minor stream's conflicting volume from the raw counts intEq, not the weighted
	''' ones. Streams 2, 3, 8 and 9 get 0. Checkboxes change the terms: without widening
	''' (Aufweitung), stream 3 or 9 counts half. An island with the first Vorrang option drops
	''' stream 3 or 9 entirely. An island on 12 or 6 drops that stream from stream 4 or 10.
	''' </summary>
	Private Sub CalcKreuzungQP()
		
		If aktFRM.chkR9Insel.Checked And aktFRM.optR9Vorrang1.Checked Then
			intEqp(1) = intEq(8)
		Else
			intEqp(1) = intEq(8) + intEq(9)
		End If
		intEqp(2) = 0
		intEqp(3) = 0
		intEqp(4) = intEq(1) + intEq(2) + intEq(7) + intEq(8) + intEq(11)
		' intEqp is Long, so a half-volume sum is rounded when stored. For example, 200 + 0.5 ×
		' 101 = 250.5 is stored as 250 (rounding to even).
		If Not aktFRM.chkR3Aufweitung.Checked Then intEqp(4) = intEqp(4) + 0.5 * intEq(3)
		If Not aktFRM.chkR9Aufweitung.Checked Then intEqp(4) = intEqp(4) + 0.5 * intEq(9)
		If Not aktFRM.chkR12Insel.Checked Then intEqp(4) = intEqp(4) + intEq(12)
		intEqp(5) = intEq(1) + intEq(2) + intEq(7) + intEq(8)
		If Not aktFRM.chkR3Aufweitung.Checked Then intEqp(5) = intEqp(5) + 0.5 * intEq(3)
		If Not (aktFRM.chkR9Insel.Checked And aktFRM.optR9Vorrang1.Checked) Then intEqp(5) = intEqp(5) + intEq(9)
		' With the two-lane option on approach 2, only the percentage in txtR2Rechts counts: 800
		' vehicles at 25 give 200. Stream 12 uses the same rule with approach 8 and txtR8Rechts.
		If aktFRM.optR2Fahrsteifen2.Checked Then
			intEqp(6) = intEq(2) / 100 * CDbl(aktFRM.txtR2Rechts.Text)
		Else
			intEqp(6) = intEq(2)
		End If
		If Not aktFRM.chkR3Aufweitung.Checked Then intEqp(6) = intEqp(6) + 0.5 * intEq(3)
		If aktFRM.chkR3Insel.Checked And aktFRM.optR3Vorrang1.Checked Then
			intEqp(7) = intEq(2)
		Else
			intEqp(7) = intEq(2) + intEq(3)
		End If
		intEqp(8) = 0
		intEqp(9) = 0
		intEqp(10) = intEq(1) + intEq(2) + intEq(5) + intEq(7) + intEq(8)
		If Not aktFRM.chkR3Aufweitung.Checked Then intEqp(10) = intEqp(10) + 0.5 * intEq(3)
		If Not aktFRM.chkR9Aufweitung.Checked Then intEqp(10) = intEqp(10) + 0.5 * intEq(9)
		If Not aktFRM.chkR6Insel.Checked Then intEqp(10) = intEqp(10) + intEq(6)
		intEqp(11) = intEq(1) + intEq(2) + intEq(7) + intEq(8)
		If Not aktFRM.chkR9Aufweitung.Checked Then intEqp(11) = intEqp(11) + 0.5 * intEq(9)
		If Not (aktFRM.chkR3Insel.Checked And aktFRM.optR3Vorrang1.Checked) Then intEqp(11) = intEqp(11) + intEq(3)
		If aktFRM.optR8Fahrsteifen2.Checked Then
			intEqp(12) = intEq(8) / 100 * CDbl(aktFRM.txtR8Rechts.Text)
		Else
			intEqp(12) = intEq(8)
		End If
		If Not aktFRM.chkR9Aufweitung.Checked Then intEqp(12) = intEqp(12) + 0.5 * intEq(9)
	End Sub
	
	''' <summary>
	''' Three-leg version: fills only streams 2, 3, 4, 6, 7 and 8. The terms for streams 1, 5, 9, 11
	''' and 12 are left out of every sum.
	''' </summary>
	Private Sub CalcTKreuzungQP()
		
		intEqp(2) = 0
		intEqp(3) = 0
		intEqp(4) = intEq(2) + intEq(7) + intEq(8)
		If Not aktFRM.chkR3Aufweitung.Checked Then intEqp(4) = intEqp(4) + 0.5 * intEq(3)
		If aktFRM.optR2Fahrsteifen2.Checked Then
			intEqp(6) = intEq(2) / 100 * CDbl(aktFRM.txtR2Rechts.Text)
		Else
			intEqp(6) = intEq(2)
		End If
		If Not aktFRM.chkR3Aufweitung.Checked Then intEqp(6) = intEqp(6) + 0.5 * intEq(3)
		If aktFRM.chkR3Insel.Checked And aktFRM.optR3Vorrang1.Checked Then
			intEqp(7) = intEq(2)
		Else
			intEqp(7) = intEq(2) + intEq(3)
		End If
		intEqp(8) = 0
	End Sub
	
	''' <summary>
	''' Base capacity per stream. Streams 2, 3, 8 and 9 take the fixed value in txtVerkehrsstrom;
	''' the others go through FormelGrundleistung with a tg/tf text-box pair chosen on three levels.
	''' optInnerorts1 uses one pair per turn type. Otherwise optBallungsraum1 picks the iB or aB tg
	''' fields. The widening/island state of stream 3 (for streams 4 to 7) or stream 9 (for 1 and 10
	''' to 12) picks mR or oR fields. optR5Vorrang1 or optR11Vorrang1 picks the V or H tf field.
	''' </summary>
	Private Sub CalcKreuzungGL()
		intEGL(2) = CLng(aktFRM.txtVerkehrsstrom.Text)
		intEGL(3) = CLng(aktFRM.txtVerkehrsstrom.Text)
		intEGL(8) = CLng(aktFRM.txtVerkehrsstrom.Text)
		intEGL(9) = CLng(aktFRM.txtVerkehrsstrom.Text)
		' Inside towns the side checkboxes and Vorrang options play no part. Each pair of opposite
		' streams shares one tg/tf pair.
		If aktFRM.optInnerorts1.Checked Then
			intEGL(1) = FormelGrundleistung(intEqp(1), aktFRM.txZGZLAI.Text, aktFRM.txZFZLAI.Text)
			intEGL(7) = FormelGrundleistung(intEqp(7), aktFRM.txZGZLAI.Text, aktFRM.txZFZLAI.Text)
			intEGL(4) = FormelGrundleistung(intEqp(4), aktFRM.txZGZLEI.Text, aktFRM.txZFZLEI.Text)
			intEGL(10) = FormelGrundleistung(intEqp(10), aktFRM.txZGZLEI.Text, aktFRM.txZFZLEI.Text)
			intEGL(5) = FormelGrundleistung(intEqp(5), aktFRM.txZGZKRI.Text, aktFRM.txZFZKRI.Text)
			intEGL(11) = FormelGrundleistung(intEqp(11), aktFRM.txZGZKRI.Text, aktFRM.txZFZKRI.Text)
			intEGL(6) = FormelGrundleistung(intEqp(6), aktFRM.txZGZREI.Text, aktFRM.txZFZREI.Text)
			intEGL(12) = FormelGrundleistung(intEqp(12), aktFRM.txZGZREI.Text, aktFRM.txZFZREI.Text)
		Else
			If aktFRM.optBallungsraum1.Checked Then
				' The stream 3 side (widening or island) decides the fields for streams 4, 5, 6
				' and 7.
				If aktFRM.chkR3Aufweitung.Checked Or aktFRM.chkR3Insel.Checked Then
					If aktFRM.optR5Vorrang1.Checked Then
						intEGL(4) = FormelGrundleistung(intEqp(4), aktFRM.txZGZLEiB.Text, aktFRM.txZFZLEmRV.Text)
					Else
						intEGL(4) = FormelGrundleistung(intEqp(4), aktFRM.txZGZLEiB.Text, aktFRM.txZFZLEmRH.Text)
					End If
					If aktFRM.optR5Vorrang1.Checked Then
						intEGL(5) = FormelGrundleistung(intEqp(5), aktFRM.txZGZKRiB.Text, aktFRM.txZFZKRmRV.Text)
					Else
						intEGL(5) = FormelGrundleistung(intEqp(5), aktFRM.txZGZKRiB.Text, aktFRM.txZFZKRmRH.Text)
					End If
					If aktFRM.optR5Vorrang1.Checked Then
						intEGL(6) = FormelGrundleistung(intEqp(6), aktFRM.txZGZREiB.Text, aktFRM.txZFZREmRV.Text)
					Else
						intEGL(6) = FormelGrundleistung(intEqp(6), aktFRM.txZGZREiB.Text, aktFRM.txZFZREmRH.Text)
					End If
					intEGL(7) = FormelGrundleistung(intEqp(7), aktFRM.txZGZLAiBmR.Text, aktFRM.txZFZLAmR.Text)
				Else
					If aktFRM.optR5Vorrang1.Checked Then
						intEGL(4) = FormelGrundleistung(intEqp(4), aktFRM.txZGZLEiB.Text, aktFRM.txZFZLEoRV.Text)
					Else
						intEGL(4) = FormelGrundleistung(intEqp(4), aktFRM.txZGZLEiB.Text, aktFRM.txZFZLEoRH.Text)
					End If
					If aktFRM.optR5Vorrang1.Checked Then
						intEGL(5) = FormelGrundleistung(intEqp(5), aktFRM.txZGZKRiB.Text, aktFRM.txZFZKRoRV.Text)
					Else
						intEGL(5) = FormelGrundleistung(intEqp(5), aktFRM.txZGZKRiB.Text, aktFRM.txZFZKRoRH.Text)
					End If
					If aktFRM.optR5Vorrang1.Checked Then
						intEGL(6) = FormelGrundleistung(intEqp(6), aktFRM.txZGZREiB.Text, aktFRM.txZFZREoRV.Text)
					Else
						intEGL(6) = FormelGrundleistung(intEqp(6), aktFRM.txZGZREiB.Text, aktFRM.txZFZREoRH.Text)
					End If
					intEGL(7) = FormelGrundleistung(intEqp(7), aktFRM.txZGZLAiBoR.Text, aktFRM.txZFZLAoR.Text)
				End If
				' The stream 9 side decides the fields for stream 1 and streams 10, 11 and 12.
				If aktFRM.chkR9Aufweitung.Checked Or aktFRM.chkR9Insel.Checked Then
					intEGL(1) = FormelGrundleistung(intEqp(1), aktFRM.txZGZLAiBmR.Text, aktFRM.txZFZLAmR.Text)
					If aktFRM.optR11Vorrang1.Checked Then
						intEGL(10) = FormelGrundleistung(intEqp(10), aktFRM.txZGZLEiB.Text, aktFRM.txZFZLEmRV.Text)
					Else
						intEGL(10) = FormelGrundleistung(intEqp(10), aktFRM.txZGZLEiB.Text, aktFRM.txZFZLEmRH.Text)
					End If
					If aktFRM.optR11Vorrang1.Checked Then
						intEGL(11) = FormelGrundleistung(intEqp(11), aktFRM.txZGZKRiB.Text, aktFRM.txZFZKRmRV.Text)
					Else
						intEGL(11) = FormelGrundleistung(intEqp(11), aktFRM.txZGZKRiB.Text, aktFRM.txZFZKRmRH.Text)
					End If
					If aktFRM.optR11Vorrang1.Checked Then
						intEGL(12) = FormelGrundleistung(intEqp(12), aktFRM.txZGZREiB.Text, aktFRM.txZFZREmRV.Text)
					Else
						intEGL(12) = FormelGrundleistung(intEqp(12), aktFRM.txZGZREiB.Text, aktFRM.txZFZREmRH.Text)
					End If
				Else
					intEGL(1) = FormelGrundleistung(intEqp(1), aktFRM.txZGZLAiBoR.Text, aktFRM.txZFZLAoR.Text)
					If aktFRM.optR11Vorrang1.Checked Then
						intEGL(10) = FormelGrundleistung(intEqp(10), aktFRM.txZGZLEiB.Text, aktFRM.txZFZLEoRV.Text)
					Else
						intEGL(10) = FormelGrundleistung(intEqp(10), aktFRM.txZGZLEiB.Text, aktFRM.txZFZLEoRH.Text)
					End If
					If aktFRM.optR11Vorrang1.Checked Then
						intEGL(11) = FormelGrundleistung(intEqp(11), aktFRM.txZGZKRiB.Text, aktFRM.txZFZKRoRV.Text)
					Else
						intEGL(11) = FormelGrundleistung(intEqp(11), aktFRM.txZGZKRiB.Text, aktFRM.txZFZKRoRH.Text)
					End If
					If aktFRM.optR11Vorrang1.Checked Then
						intEGL(12) = FormelGrundleistung(intEqp(12), aktFRM.txZGZREiB.Text, aktFRM.txZFZREoRV.Text)
					Else
						intEGL(12) = FormelGrundleistung(intEqp(12), aktFRM.txZGZREiB.Text, aktFRM.txZFZREoRH.Text)
					End If
				End If
			Else
				
				If aktFRM.chkR3Aufweitung.Checked Or aktFRM.chkR3Insel.Checked Then
					If aktFRM.optR5Vorrang1.Checked Then
						intEGL(4) = FormelGrundleistung(intEqp(4), aktFRM.txZGZLEaB.Text, aktFRM.txZFZLEmRV.Text)
					Else
						intEGL(4) = FormelGrundleistung(intEqp(4), aktFRM.txZGZLEaB.Text, aktFRM.txZFZLEmRH.Text)
					End If
					If aktFRM.optR5Vorrang1.Checked Then
						intEGL(5) = FormelGrundleistung(intEqp(5), aktFRM.txZGZKRaB.Text, aktFRM.txZFZKRmRV.Text)
					Else
						intEGL(5) = FormelGrundleistung(intEqp(5), aktFRM.txZGZKRaB.Text, aktFRM.txZFZKRmRH.Text)
					End If
					If aktFRM.optR5Vorrang1.Checked Then
						intEGL(6) = FormelGrundleistung(intEqp(6), aktFRM.txZGZREaB.Text, aktFRM.txZFZREmRV.Text)
					Else
						intEGL(6) = FormelGrundleistung(intEqp(6), aktFRM.txZGZREaB.Text, aktFRM.txZFZREmRH.Text)
					End If
					intEGL(7) = FormelGrundleistung(intEqp(7), aktFRM.txZGZLAaBmR.Text, aktFRM.txZFZLAmR.Text)
				Else
					If aktFRM.optR5Vorrang1.Checked Then
						intEGL(4) = FormelGrundleistung(intEqp(4), aktFRM.txZGZLEaB.Text, aktFRM.txZFZLEoRV.Text)
					Else
						intEGL(4) = FormelGrundleistung(intEqp(4), aktFRM.txZGZLEaB.Text, aktFRM.txZFZLEoRH.Text)
					End If
					If aktFRM.optR5Vorrang1.Checked Then
						intEGL(5) = FormelGrundleistung(intEqp(5), aktFRM.txZGZKRaB.Text, aktFRM.txZFZKRoRV.Text)
					Else
						intEGL(5) = FormelGrundleistung(intEqp(5), aktFRM.txZGZKRaB.Text, aktFRM.txZFZKRoRH.Text)
					End If
					If aktFRM.optR5Vorrang1.Checked Then
						intEGL(6) = FormelGrundleistung(intEqp(6), aktFRM.txZGZREaB.Text, aktFRM.txZFZREoRV.Text)
					Else
						intEGL(6) = FormelGrundleistung(intEqp(6), aktFRM.txZGZREaB.Text, aktFRM.txZFZREoRH.Text)
					End If
					intEGL(7) = FormelGrundleistung(intEqp(7), aktFRM.txZGZLAaBoR.Text, aktFRM.txZFZLAoR.Text)
				End If
				
				If aktFRM.chkR9Aufweitung.Checked Or aktFRM.chkR9Insel.Checked Then
					intEGL(1) = FormelGrundleistung(intEqp(1), aktFRM.txZGZLAaBmR.Text, aktFRM.txZFZLAmR.Text)
					If aktFRM.optR11Vorrang1.Checked Then
						intEGL(10) = FormelGrundleistung(intEqp(10), aktFRM.txZGZLEaB.Text, aktFRM.txZFZLEmRV.Text)
					Else
						intEGL(10) = FormelGrundleistung(intEqp(10), aktFRM.txZGZLEaB.Text, aktFRM.txZFZLEmRH.Text)
					End If
					If aktFRM.optR11Vorrang1.Checked Then
						intEGL(11) = FormelGrundleistung(intEqp(11), aktFRM.txZGZKRaB.Text, aktFRM.txZFZKRmRV.Text)
					Else
						intEGL(11) = FormelGrundleistung(intEqp(11), aktFRM.txZGZKRaB.Text, aktFRM.txZFZKRmRH.Text)
					End If
					If aktFRM.optR11Vorrang1.Checked Then
						intEGL(12) = FormelGrundleistung(intEqp(12), aktFRM.txZGZREaB.Text, aktFRM.txZFZREmRV.Text)
					Else
						intEGL(12) = FormelGrundleistung(intEqp(12), aktFRM.txZGZREaB.Text, aktFRM.txZFZREmRH.Text)
					End If
				Else
					intEGL(1) = FormelGrundleistung(intEqp(1), aktFRM.txZGZLAaBoR.Text, aktFRM.txZFZLAoR.Text)
					If aktFRM.optR11Vorrang1.Checked Then
						intEGL(10) = FormelGrundleistung(intEqp(10), aktFRM.txZGZLEaB.Text, aktFRM.txZFZLEoRV.Text)
					Else
						intEGL(10) = FormelGrundleistung(intEqp(10), aktFRM.txZGZLEaB.Text, aktFRM.txZFZLEoRH.Text)
					End If
					If aktFRM.optR11Vorrang1.Checked Then
						intEGL(11) = FormelGrundleistung(intEqp(11), aktFRM.txZGZKRaB.Text, aktFRM.txZFZKRoRV.Text)
					Else
						intEGL(11) = FormelGrundleistung(intEqp(11), aktFRM.txZGZKRaB.Text, aktFRM.txZFZKRoRH.Text)
					End If
					If aktFRM.optR11Vorrang1.Checked Then
						intEGL(12) = FormelGrundleistung(intEqp(12), aktFRM.txZGZREaB.Text, aktFRM.txZFZREoRV.Text)
					Else
						intEGL(12) = FormelGrundleistung(intEqp(12), aktFRM.txZGZREaB.Text, aktFRM.txZFZREoRH.Text)
					End If
				End If
			End If
		End If
	End Sub
	
	''' <summary>
	''' Three-leg version of CalcKreuzungGL. Streams 2, 3 and 8 take txtVerkehrsstrom, and streams
	''' 4, 6 and 7 use the same field choice as the four-leg case for the stream 3 side.
	''' </summary>
	Private Sub CalcTKreuzungGL()
		intEGL(2) = CLng(aktFRM.txtVerkehrsstrom.Text)
		intEGL(3) = CLng(aktFRM.txtVerkehrsstrom.Text)
		intEGL(8) = CLng(aktFRM.txtVerkehrsstrom.Text)
		If aktFRM.optInnerorts1.Checked Then
			intEGL(7) = FormelGrundleistung(intEqp(7), aktFRM.txZGZLAI.Text, aktFRM.txZFZLAI.Text)
			intEGL(4) = FormelGrundleistung(intEqp(4), aktFRM.txZGZLEI.Text, aktFRM.txZFZLEI.Text)
			intEGL(6) = FormelGrundleistung(intEqp(6), aktFRM.txZGZREI.Text, aktFRM.txZFZREI.Text)
		Else
			If aktFRM.optBallungsraum1.Checked Then
				If aktFRM.chkR3Aufweitung.Checked Or aktFRM.chkR3Insel.Checked Then
					If aktFRM.optR5Vorrang1.Checked Then
						intEGL(4) = FormelGrundleistung(intEqp(4), aktFRM.txZGZLEiB.Text, aktFRM.txZFZLEmRV.Text)
					Else
						intEGL(4) = FormelGrundleistung(intEqp(4), aktFRM.txZGZLEiB.Text, aktFRM.txZFZLEmRH.Text)
					End If
					If aktFRM.optR5Vorrang1.Checked Then
						intEGL(6) = FormelGrundleistung(intEqp(6), aktFRM.txZGZREiB.Text, aktFRM.txZFZREmRV.Text)
					Else
						intEGL(6) = FormelGrundleistung(intEqp(6), aktFRM.txZGZREiB.Text, aktFRM.txZFZREmRH.Text)
					End If
					intEGL(7) = FormelGrundleistung(intEqp(7), aktFRM.txZGZLAiBmR.Text, aktFRM.txZFZLAmR.Text)
				Else
					If aktFRM.optR5Vorrang1.Checked Then
						intEGL(4) = FormelGrundleistung(intEqp(4), aktFRM.txZGZLEiB.Text, aktFRM.txZFZLEoRV.Text)
					Else
						intEGL(4) = FormelGrundleistung(intEqp(4), aktFRM.txZGZLEiB.Text, aktFRM.txZFZLEoRH.Text)
					End If
					If aktFRM.optR5Vorrang1.Checked Then
						intEGL(6) = FormelGrundleistung(intEqp(6), aktFRM.txZGZREiB.Text, aktFRM.txZFZREoRV.Text)
					Else
						intEGL(6) = FormelGrundleistung(intEqp(6), aktFRM.txZGZREiB.Text, aktFRM.txZFZREoRH.Text)
					End If
					intEGL(7) = FormelGrundleistung(intEqp(7), aktFRM.txZGZLAiBoR.Text, aktFRM.txZFZLAoR.Text)
				End If
			Else
				If aktFRM.chkR3Aufweitung.Checked Or aktFRM.chkR3Insel.Checked Then
					If aktFRM.optR5Vorrang1.Checked Then
						intEGL(4) = FormelGrundleistung(intEqp(4), aktFRM.txZGZLEaB.Text, aktFRM.txZFZLEmRV.Text)
					Else
						intEGL(4) = FormelGrundleistung(intEqp(4), aktFRM.txZGZLEaB.Text, aktFRM.txZFZLEmRH.Text)
					End If
					If aktFRM.optR5Vorrang1.Checked Then
						intEGL(6) = FormelGrundleistung(intEqp(6), aktFRM.txZGZREaB.Text, aktFRM.txZFZREmRV.Text)
					Else
						intEGL(6) = FormelGrundleistung(intEqp(6), aktFRM.txZGZREaB.Text, aktFRM.txZFZREmRH.Text)
					End If
					intEGL(7) = FormelGrundleistung(intEqp(7), aktFRM.txZGZLAaBmR.Text, aktFRM.txZFZLAmR.Text)
				Else
					If aktFRM.optR5Vorrang1.Checked Then
						intEGL(4) = FormelGrundleistung(intEqp(4), aktFRM.txZGZLEaB.Text, aktFRM.txZFZLEoRV.Text)
					Else
						intEGL(4) = FormelGrundleistung(intEqp(4), aktFRM.txZGZLEaB.Text, aktFRM.txZFZLEoRH.Text)
					End If
					If aktFRM.optR5Vorrang1.Checked Then
						intEGL(6) = FormelGrundleistung(intEqp(6), aktFRM.txZGZREaB.Text, aktFRM.txZFZREoRV.Text)
					Else
						intEGL(6) = FormelGrundleistung(intEqp(6), aktFRM.txZGZREaB.Text, aktFRM.txZFZREoRH.Text)
					End If
					intEGL(7) = FormelGrundleistung(intEqp(7), aktFRM.txZGZLAaBoR.Text, aktFRM.txZFZLAoR.Text)
				End If
			End If
		End If
	End Sub
	
	''' <summary>
	''' Capacity from the conflicting volume qp (vehicles per hour) and the times tg and tf in
	''' seconds: 3600/tf · e^(−qp/3600 · (tg − tf/2)). Example: qp 600, tg 6, tf 3 gives 1200 ·
	''' e^(−0.75) ≈ 566.9, returned as 567. With qp 0 the result is 3600/tf. Callers pass text
	''' boxes' Text, which Option Strict Off converts to Single using the current culture;
	''' non-numeric text throws.
	''' </summary>
	Public Function FormelGrundleistung(ByVal qp As Integer, ByVal tg As Single, ByVal tf As Single) As Integer
		
		FormelGrundleistung = CInt(3600 / tf * System.Math.Exp(-qp / 3600 * (tg - tf / 2)))
	End Function
	
	''' <summary>
	''' Estimates the left-turn lane length for stream 7, and also for stream 1 when intArt is 1.
	''' The result is written to txi01Streifen or txi07Streifen and kept in the module fields.
	''' CalcKreuzungL, CalcKreuzungLMisch and CalcKreuzungLinks read those fields, which is why this
	''' step runs before them.
	''' </summary>
	Private Sub CalcKreuzungLaenge(ByVal intArt As Integer)
		
		Dim dblL As Double
		Dim dblG As Double
		Dim dblLAL As Double
		
		If intArt = 1 Then
			
			intEL(1) = intEGL(1)
			' The ratio uses capacity = base capacity here, because CalcKreuzungL has not run yet.
			' With a zero capacity the Double division yields Infinity or NaN instead of throwing.
			intEg(1) = intEGQ(1) / intEL(1)
			
			dblL = intEGL(1)
			dblG = intEg(1)
			
			' Length = L/4 · (g − 1 + √((1 − g)² + 24g/L)). Example: L 500 and g 0.5 give √(0.25 +
			' 0.024) ≈ 0.5234; minus 0.5 leaves 0.0234; times 125 ≈ 2.93.
			dblLAL = dblL / 4 * (dblG - 1 + System.Math.Sqrt(((1 - dblG) ^ 2) + (24 * dblG / dblL)))
			
			' Scaled by 6 and raised to at least 6, so 2.93 becomes about 17.6. A NaN length fails
			' the < 6 test and stays NaN.
			int1LinksabbiegLaenge = dblLAL * 6
			If int1LinksabbiegLaenge < 6 Then int1LinksabbiegLaenge = 6
			aktFRM.txi01Streifen.Text = CStr(int1LinksabbiegLaenge)
			
		End If
		
		intEL(7) = intEGL(7)
		intEg(7) = intEGQ(7) / intEL(7)
		
		dblL = intEGL(7)
		dblG = intEg(7)
		
		dblLAL = dblL / 4 * (dblG - 1 + System.Math.Sqrt(((1 - dblG) ^ 2) + (24 * dblG / dblL)))
		
		int7LinksabbiegLaenge = dblLAL * 6
		If int7LinksabbiegLaenge < 6 Then int7LinksabbiegLaenge = 6
		aktFRM.txi07Streifen.Text = CStr(int7LinksabbiegLaenge)
		
	End Sub
	
	''' <summary>
	''' Computes N95 for every listed stream and group. It uses the same expression as
	''' CalcKreuzungLaenge (times 6, without the minimum of 6), but from the final capacities intEL
	''' and intML, so it must run after all capacity steps.
	''' </summary>
	Private Sub CalcN95()
		
		Dim dblL As Double
		Dim dblG As Double
		Dim aktIndex As IndexTXT
		
		For	Each aktIndex In aktIndexListeE
			
			dblL = intEL(aktIndex.intIndex)
			' The ratio is recomputed here rather than read from intEg. A zero capacity gives
			' Infinity or NaN in the Double arrays instead of an exception.
			dblG = intEGQ(aktIndex.intIndex) / intEL(aktIndex.intIndex)
			
			intEN95(aktIndex.intIndex) = dblL / 4 * (dblG - 1 + System.Math.Sqrt(((1 - dblG) ^ 2) + (24 * dblG / dblL)))
			intEN95(aktIndex.intIndex) = intEN95(aktIndex.intIndex) * 6
			
		Next 
		
		dblL = 0
		dblG = 0
		
		For	Each aktIndex In aktIndexListeM
			
			dblL = intML(aktIndex.intIndex)
			dblG = intMGQ(aktIndex.intIndex) / intML(aktIndex.intIndex)
			
			intMN95(aktIndex.intIndex) = dblL / 4 * (dblG - 1 + System.Math.Sqrt(((1 - dblG) ^ 2) + (24 * dblG / dblL)))
			intMN95(aktIndex.intIndex) = intMN95(aktIndex.intIndex) * 6
			
		Next 
		
	End Sub
	
	''' <summary>
	''' Builds one Linksabbiege row for stream 7, plus one for stream 1 when intArt is 1. For each
	''' it combines a factor Pfrei (exponential in the opposing volume, times p0 from
	''' CalcKreuzungL), a time TV from VP and VA, the wait TW and a capped share PHIb into qgmax. It
	''' then compares a through volume with qgmax. strCalcStream gathers the inputs and intermediate
	''' values as text.
	''' </summary>
	Private Sub CalcKreuzungLinks(ByVal intArt As Integer, ByRef dsKnoten As DataSet)
		
		Dim intVP As Short
		Dim intVA As Short
		Dim dblD As Double
		Dim dblK As Double
		Dim dblPHIb1 As Double
		Dim dblPHIb7 As Double
		Dim dblTg As Double
		Dim dblTg1 As Double
		Dim dblPfrei1 As Double
		Dim dblPfrei7 As Double
		Dim dblA1 As Double
		Dim dblA7 As Double
		Dim dblPHIbMAX As Double
		Dim dblQGMax1 As Double
		Dim dblQGMax7 As Double
		Dim dblTV1 As Double
		Dim dblTV7 As Double
		Dim dblTW1 As Double
		Dim dblTW7 As Double
		Dim aktRow As DataRow
		Dim strCalcStream As String
		
		' cmbVP's selected value and the four text boxes must convert to numbers. Conversion
		' errors here are not caught.
		intVP = CShort(aktFRM.cmbVP.SelectedValue)
		intVA = CShort(aktFRM.txtVA.Text)
		dblD = CDbl(aktFRM.txtd.Text)
		dblK = CDbl(aktFRM.txtK.Text)
		dblPHIbMAX = CDbl(aktFRM.txtPHIbMAX.Text)
		
		strCalcStream = ""
		strCalcStream = strCalcStream & "VP: " & intVP & vbCrLf
		strCalcStream = strCalcStream & "VA: " & intVA & vbCrLf
		strCalcStream = strCalcStream & "d: " & dblD & vbCrLf
		strCalcStream = strCalcStream & "K: " & dblK & vbCrLf
		strCalcStream = strCalcStream & "dblPHIbMAX: " & dblPHIbMAX & vbCrLf
		strCalcStream = strCalcStream & "K: " & dblK & vbCrLf
		
		' dblTg is the tg used against stream 7 and follows the stream 3 widening/island state.
		' dblTg1 is the tg for stream 1 and follows the stream 9 state. Inside towns both use
		' txZGZLAI.
		If aktFRM.optInnerorts1.Checked Then
			dblTg = CDbl(aktFRM.txZGZLAI.Text)
			dblTg1 = dblTg
		Else
			If aktFRM.optBallungsraum1.Checked Then
				If aktFRM.chkR3Aufweitung.Checked Or aktFRM.chkR3Insel.Checked Then
					dblTg = CDbl(aktFRM.txZGZLAiBmR.Text)
				Else
					dblTg = CDbl(aktFRM.txZGZLAiBoR.Text)
				End If
				If aktFRM.chkR9Aufweitung.Checked Or aktFRM.chkR9Insel.Checked Then
					dblTg1 = CDbl(aktFRM.txZGZLAiBmR.Text)
				Else
					dblTg1 = CDbl(aktFRM.txZGZLAiBoR.Text)
				End If
			Else
				If aktFRM.chkR3Aufweitung.Checked Or aktFRM.chkR3Insel.Checked Then
					dblTg = CDbl(aktFRM.txZGZLAaBmR.Text)
				Else
					dblTg = CDbl(aktFRM.txZGZLAaBoR.Text)
				End If
				If aktFRM.chkR9Aufweitung.Checked Or aktFRM.chkR9Insel.Checked Then
					dblTg1 = CDbl(aktFRM.txZGZLAaBmR.Text)
				Else
					dblTg1 = CDbl(aktFRM.txZGZLAaBoR.Text)
				End If
			End If
		End If
		strCalcStream = strCalcStream & "TG: " & dblTg & vbCrLf
		
		If intArt = 1 Then
			
			'------- Nacheinander abbiegendes Fahrzeug nach links aus Richtung 3: Strom 1
			
			aktRow = dsKnoten.Tables("Linksabbiege").NewRow()
			aktRow.BeginEdit()
			aktRow.Item("Strom") = 1
			If aktFRM.chkR1Aufweitung.Checked Then
				aktRow.Item("Linksvorg") = "Ja"
			Else
				aktRow.Item("Linksvorg") = "Nein"
			End If
			
			' Pfrei1 = e^(−(q8 + q9) · Tg1/3600) · p0(1). Example: 720 opposing vehicles and Tg1
			' of 5 s give e^(−1) ≈ 0.368; times p0 0.5 ≈ 0.184.
			dblPfrei1 = System.Math.Exp((intEq(8) + intEq(9)) * dblTg1 / 3600 * (-1)) * intEp0(1)
			' TV weights two terms by Pfrei1. Example: VP 50, VA 20 and Pfrei 0.184 give a first
			' bracket of 30/6.48 − 2100/648 ≈ 4.63 − 3.24 = 1.39, and VP/12.96 ≈ 3.86. TV ≈ 0.184
			' · 1.39 + 0.816 · 3.86 ≈ 3.40.
			dblTV1 = dblPfrei1 * ((intVP - intVA) / 6.48 - (intVP * intVP - intVA * intVA) / (intVP * 12.96)) + (1 - dblPfrei1) * (intVP / 12.96)
			
			' A1 is stream 1's percentage of streams 1 and 2. With no traffic on either it is set
			' to 1, so K/A1 stays finite. If only stream 1 is zero, A1 is 0, K/A1 becomes
			' infinite, and the PHIbMAX cap below takes over.
			If intEq(1) + intEq(2) = 0 Then
				dblA1 = 1
			Else
				dblA1 = intEq(1) / (intEq(1) + intEq(2)) * 100
			End If
			
			dblPHIb1 = dblD + dblK / dblA1
			
			strCalcStream = strCalcStream & "q8: " & intEq(8) & vbCrLf
			strCalcStream = strCalcStream & "q9: " & intEq(9) & vbCrLf
			strCalcStream = strCalcStream & "p07: " & intEp0(1) & vbCrLf
			strCalcStream = strCalcStream & "Pfrei1: " & dblPfrei1 & vbCrLf
			strCalcStream = strCalcStream & "Tv1: " & dblTV1 & vbCrLf
			strCalcStream = strCalcStream & "A1: " & dblA1 & vbCrLf
			strCalcStream = strCalcStream & "PHIb1: " & dblPHIb1 & vbCrLf
			
			' The cap is applied after the uncapped PHIb has gone into strCalcStream, so the text
			' shows the value before capping.
			If dblPHIb1 > dblPHIbMAX Then dblPHIb1 = dblPHIbMAX
			' Wait of stream 1 in seconds from its final capacity and weighted volume, rounded to
			' two decimals.
			dblTW1 = System.Math.Round(FormelWartezeit2(intEL(1), intEGQ(1), 0), 2)
			
			' qgmax = 3600 · |ln(1 − PHIb)| / (TW + TV); the sign flip makes the log of a value
			' below 1 positive. Example: PHIb 0.1 and TW + TV of 10 s give |ln 0.9| ≈ 0.105, so
			' qgmax ≈ 37.9.
			dblQGMax1 = System.Math.Log(1 - dblPHIb1)
			If dblQGMax1 < 0 Then dblQGMax1 = dblQGMax1 * -1
			dblQGMax1 = 3600 * dblQGMax1 / (dblTW1 + dblTV1)
			
			aktRow.Item("qgmax") = dblQGMax1
			aktRow.Item("qgvorh") = intEq(2)
			' Linkserf is "Ja" only when the raw count of stream 2 exceeds qgmax; equality gives
			' "Nein".
			If (intEq(2) > dblQGMax1) Then
				aktRow.Item("Linkserf") = "Ja"
			Else
				aktRow.Item("Linkserf") = "Nein"
			End If
			
			strCalcStream = strCalcStream & "Tw1: " & dblTW1 & vbCrLf
			strCalcStream = strCalcStream & "QGMax1: " & dblQGMax1 & vbCrLf
			
			' LAL is the computed length. LALSOLL is the same length but never below 20.
			aktRow.Item("LAL") = int1LinksabbiegLaenge
			If int1LinksabbiegLaenge < 20 Then
				aktRow.Item("LALSOLL") = 20
			Else
				aktRow.Item("LALSOLL") = int1LinksabbiegLaenge
			End If
			' bol1Verkuerzt is set in CalcKreuzungL, so that step must run before this one.
			If bol1Verkuerzt Then
				aktRow.Item("Anmerkung") = "verkürzter Linksabbiegestreifen lt. Pkt. 3.5"
			Else
				aktRow.Item("Anmerkung") = ""
			End If
			
			aktRow.EndEdit()
			
			dsKnoten.Tables("Linksabbiege").Rows.Add(aktRow)
			
		End If
		
		'-------
		
		'------- Nacheinander abbiegendes Fahrzeug nach links aus Richtung 1: Strom 7
		
		aktRow = dsKnoten.Tables("Linksabbiege").NewRow()
		aktRow.BeginEdit()
		aktRow.Item("Strom") = 7
		If aktFRM.chkR7Aufweitung.Checked Then
			aktRow.Item("Linksvorg") = "Ja"
		Else
			aktRow.Item("Linksvorg") = "Nein"
		End If
		
		' Stream 7 repeats the stream 1 computation with different inputs: streams 2 and 3 as
		' opposing volume, dblTg, p0(7), A7 from streams 7 and 8, and stream 8 as the volume
		' compared with qgmax.
		dblPfrei7 = System.Math.Exp((intEq(2) + intEq(3)) * dblTg / 3600 * (-1)) * intEp0(7)
		dblTV7 = dblPfrei7 * ((intVP - intVA) / 6.48 - (intVP * intVP - intVA * intVA) / (intVP * 12.96)) + (1 - dblPfrei7) * (intVP / 12.96)
		
		If intEq(7) + intEq(8) = 0 Then
			dblA7 = 1
		Else
			dblA7 = intEq(7) / (intEq(7) + intEq(8)) * 100
		End If
		
		dblPHIb7 = dblD + dblK / dblA7
		
		strCalcStream = strCalcStream & "q2: " & intEq(2) & vbCrLf
		strCalcStream = strCalcStream & "q3: " & intEq(3) & vbCrLf
		strCalcStream = strCalcStream & "p07: " & intEp0(7) & vbCrLf
		strCalcStream = strCalcStream & "Pfrei7: " & dblPfrei7 & vbCrLf
		strCalcStream = strCalcStream & "Tv1: " & dblTV7 & vbCrLf
		strCalcStream = strCalcStream & "A7: " & dblA7 & vbCrLf
		strCalcStream = strCalcStream & "PHIb7: " & dblPHIb7 & vbCrLf
		
		If dblPHIb7 > dblPHIbMAX Then dblPHIb7 = dblPHIbMAX
		dblTW7 = System.Math.Round(FormelWartezeit2(intEL(7), intEGQ(7), 0), 2)
		
		dblQGMax7 = System.Math.Log(1 - dblPHIb7)
		If dblQGMax7 < 0 Then dblQGMax7 = dblQGMax7 * -1
		dblQGMax7 = 3600 * dblQGMax7 / (dblTW7 + dblTV7)
		
		aktRow.Item("qgmax") = dblQGMax7
		aktRow.Item("qgvorh") = intEq(8)
		If (intEq(8) > dblQGMax7) Then
			aktRow.Item("Linkserf") = "Ja"
		Else
			aktRow.Item("Linkserf") = "Nein"
		End If
		
		strCalcStream = strCalcStream & "Tw7: " & dblTW7 & vbCrLf
		strCalcStream = strCalcStream & "QGMax7: " & dblQGMax7 & vbCrLf
		
		aktRow.Item("LAL") = int7LinksabbiegLaenge
		If int7LinksabbiegLaenge < 20 Then
			aktRow.Item("LALSOLL") = 20
		Else
			aktRow.Item("LALSOLL") = int7LinksabbiegLaenge
		End If
		If bol7Verkuerzt Then
			aktRow.Item("Anmerkung") = "verkürzter Linksabbiegestreifen lt. Pkt. 3.5"
		Else
			aktRow.Item("Anmerkung") = " "
		End If
		aktRow.EndEdit()
		
		dsKnoten.Tables("Linksabbiege").Rows.Add(aktRow)
		'-------
		
	End Sub
	
	''' <summary>
	''' Turns base capacities into capacities L and p0 values (1 − GQ/L, never below 0) for the
	''' four-leg junction. Streams 2, 3, 8 and 9 take txtVerkehrsstrom, and streams 1, 6, 7 and 12
	''' keep their GL. p0 of streams 1 and 7 depends on the lane setting. Streams 5 and 11 are
	''' scaled by p0(1) · p0(7). Streams 4 and 10 get a further factor built from those p0 values.
	''' </summary>
	Private Sub CalcKreuzungL()
		
		'ermittelt die Leistung der Ströme pro Stunde (Platzbedarf; Anzahl Fahrzeuge bzw. obere Grenze)
		Dim intLNULL As Long
		Dim dblBemessung1 As Double
		Dim dblBemessung2 As Double
		Dim intM As Short
		
		intLNULL = CLng(aktFRM.txtVerkehrsstrom.Text)
		intEL(2) = CLng(aktFRM.txtVerkehrsstrom.Text)
		intEL(8) = CLng(aktFRM.txtVerkehrsstrom.Text)
		intEL(3) = CLng(aktFRM.txtVerkehrsstrom.Text)
		intEL(9) = CLng(aktFRM.txtVerkehrsstrom.Text)
		
		' p0 example: GQ 300 against L 1800 gives 1 − 0.167 = 0.833. Demand above capacity would
		' make p0 negative, which is why each p0 below is clipped to 0.
		intEL(1) = intEGL(1)
		intEL(7) = intEGL(7)
		intEL(6) = intEGL(6)
		intEL(12) = intEGL(12)
		
		'in der Einleitung --> Kapitel 3.1 ---> p0 der Linksabbieger Formeln 3.1.1 und 3.1.2
		intEp0(2) = 1 - intEGQ(2) / intEL(2)
		If intEp0(2) < 0 Then intEp0(2) = 0
		intEp0(8) = 1 - intEGQ(8) / intEL(8)
		If intEp0(8) < 0 Then intEp0(8) = 0
		intEp0(3) = 1 - intEGQ(3) / intEL(3)
		If intEp0(3) < 0 Then intEp0(3) = 0
		intEp0(9) = 1 - intEGQ(9) / intEL(9)
		If intEp0(9) < 0 Then intEp0(9) = 0
		intEp0(6) = 1 - intEGQ(6) / intEL(6)
		If intEp0(6) < 0 Then intEp0(6) = 0
		intEp0(12) = 1 - intEGQ(12) / intEL(12)
		If intEp0(12) < 0 Then intEp0(12) = 0
		
		' Reset on every run, so the flag reflects only the current lane settings.
		bol1Verkuerzt = False
		If aktFRM.chkR1Aufweitung.Checked Then
			' With widening, a lane shorter than the entered places treats stream 1 on its own.
			' Otherwise the places set an exponent m, and streams 1 and 2+3 combine as (g1^m +
			' g23^m)^(1/m); that branch also marks the lane as shortened.
			If int1LinksabbiegLaenge < CLng(aktFRM.txtR1Plaetze.Text) Then
				intEp0(1) = 1 - intEGQ(1) / intEL(1)
				If intEp0(1) < 0 Then intEp0(1) = 0
			Else
				If CLng(aktFRM.txtR1Plaetze.Text) > 0 Then
					' m = floor(places/6) + 1, so 18 places give 4 and 5 places give 1. Zero or
					' negative entries also give 1.
					intM = CShort((System.Math.Floor(CLng(aktFRM.txtR1Plaetze.Text) / 6) + 1))
				Else
					intM = 1
				End If
				' Example: m 2, g1 0.3 and g23 0.4 give √(0.09 + 0.16) = 0.5, so p0(1) = 0.5.
				' Stream 1 is divided by intEL(1), and streams 2 and 3 by the fixed intLNULL.
				intEp0(1) = 1 - ((((intEGQ(1) / intEL(1)) ^ intM) + ((intEGQ(2) + intEGQ(3)) / intLNULL) ^ intM) ^ (1 / intM))
				If intEp0(1) < 0 Then intEp0(1) = 0
				bol1Verkuerzt = True
			End If
		Else
			' Without widening the two ratios simply add: 0.3 + 0.4 gives p0(1) = 0.3, the same as
			' the m = 1 case.
			intEp0(1) = 1 - ((intEGQ(1) / intEL(1)) + ((intEGQ(2) + intEGQ(3)) / intLNULL))
			If intEp0(1) < 0 Then intEp0(1) = 0
		End If
		
		bol7Verkuerzt = False
		If aktFRM.chkR7Aufweitung.Checked Then
			If int7LinksabbiegLaenge < CLng(aktFRM.txtR7Plaetze.Text) Then
				intEp0(7) = 1 - intEGQ(7) / intEL(7)
				If intEp0(7) < 0 Then intEp0(7) = 0
			Else
				If CLng(aktFRM.txtR7Plaetze.Text) > 0 Then
					intM = CShort((System.Math.Floor(CLng(aktFRM.txtR7Plaetze.Text) / 6) + 1))
				Else
					intM = 1
				End If
				intEp0(7) = 1 - ((((intEGQ(7) / intEL(7)) ^ intM) + ((intEGQ(8) + intEGQ(9)) / intLNULL) ^ intM) ^ (1 / intM))
				If intEp0(7) < 0 Then intEp0(7) = 0
				bol7Verkuerzt = True
			End If
		Else
			intEp0(7) = 1 - ((intEGQ(7) / intEL(7)) + ((intEGQ(8) + intEGQ(9)) / intLNULL))
			If intEp0(7) < 0 Then intEp0(7) = 0
		End If
		
		' Capacity of streams 5 and 11 is GL scaled by p0(1) · p0(7): 0.8 · 0.9 · 500 = 360.
		intEL(5) = CLng(Math.Round(System.Math.Round(intEp0(1) * intEp0(7) * intEGL(5))))
		intEL(11) = CLng(Math.Round(System.Math.Round(intEp0(1) * intEp0(7) * intEGL(11))))
		
		intEp0(5) = 1 - intEGQ(5) / intEL(5)
		If intEp0(5) < 0 Then intEp0(5) = 0
		intEp0(11) = 1 - intEGQ(11) / intEL(11)
		If intEp0(11) < 0 Then intEp0(11) = 0
		
		' Factor = 1/(1 + (1 − p1p7)/p1p7 + (1 − p5)/p5). Example: p1p7 0.72 and p5 0.6 give 1 +
		' 0.389 + 0.667 = 2.056, so the factor is 0.486. A p0 of zero makes its term infinite and
		' the factor 0.
		dblBemessung1 = 1 / (1 + ((1 - (intEp0(1) * intEp0(7))) / (intEp0(1) * intEp0(7))) + ((1 - intEp0(5)) / intEp0(5)))
		dblBemessung2 = 1 / (1 + ((1 - (intEp0(1) * intEp0(7))) / (intEp0(1) * intEp0(7))) + ((1 - intEp0(11)) / intEp0(11)))
		' Stream 4 uses the factor with p0(11) together with p0(12). Stream 10 uses the factor
		' with p0(5) together with p0(6).
		intEL(4) = CLng(Math.Round(System.Math.Round(dblBemessung2 * intEp0(12) * intEGL(4))))
		intEL(10) = CLng(Math.Round(System.Math.Round(dblBemessung1 * intEp0(6) * intEGL(10))))
		
	End Sub
	
	''' <summary>
	''' Three-leg counterpart of CalcKreuzungL. It sets L and p0 for streams 2, 3, 6, 7 and 8, then
	''' stream 4's capacity. p0(7) follows the same lane rule as the four-leg case, but with only
	''' stream 8 as the through volume.
	''' </summary>
	Private Sub CalcTKreuzungL()
		
		'ermittelt die Leistung der Ströme pro Stunde (Platzbedarf; Anzahl Fahrzeuge bzw. obere Grenze)
		Dim intLNULL As Long
		Dim dblBemessung1 As Double
		Dim dblBemessung2 As Double
		Dim intM As Short
		
		intLNULL = CLng(aktFRM.txtVerkehrsstrom.Text)
		intEL(2) = CLng(aktFRM.txtVerkehrsstrom.Text)
		intEL(8) = CLng(aktFRM.txtVerkehrsstrom.Text)
		intEL(3) = CLng(aktFRM.txtVerkehrsstrom.Text)
		intEL(7) = intEGL(7)
		intEL(6) = intEGL(6)
		
		'in der Einleitung --> Kapitel 3.1 ---> p0 der Linksabbieger Formeln 3.1.1 und 3.1.2
		intEp0(2) = 1 - intEGQ(2) / intEL(2)
		If intEp0(2) < 0 Then intEp0(2) = 0
		
		intEp0(8) = 1 - intEGQ(8) / intEL(8)
		If intEp0(8) < 0 Then intEp0(8) = 0
		intEp0(3) = 1 - intEGQ(3) / intEL(3)
		If intEp0(3) < 0 Then intEp0(3) = 0
		intEp0(7) = 1 - intEGQ(7) / intEL(7)
		If intEp0(7) < 0 Then intEp0(7) = 0
		intEp0(6) = 1 - intEGQ(6) / intEL(6)
		If intEp0(6) < 0 Then intEp0(6) = 0
		
		' Same widening rule and exponent m as in CalcKreuzungL. The shortened-lane branch sets
		' bol7Verkuerzt for the Anmerkung text.
		bol7Verkuerzt = False
		If aktFRM.chkR7Aufweitung.Checked Then
			If int7LinksabbiegLaenge < CLng(aktFRM.txtR7Plaetze.Text) Then
				intEp0(7) = 1 - intEGQ(7) / intEL(7)
				If intEp0(7) < 0 Then intEp0(7) = 0
			Else
				If CLng(aktFRM.txtR7Plaetze.Text) > 0 Then
					intM = CShort((System.Math.Floor(CLng(aktFRM.txtR7Plaetze.Text) / 6) + 1))
				Else
					intM = 1
				End If
				intEp0(7) = 1 - ((((intEGQ(7) / intEL(7)) ^ intM) + (intEGQ(8) / intLNULL) ^ intM) ^ (1 / intM))
				If intEp0(7) < 0 Then intEp0(7) = 0
				bol7Verkuerzt = True
			End If
		Else
			intEp0(7) = 1 - ((intEGQ(7) / intEL(7)) + (intEGQ(8) / intLNULL))
			If intEp0(7) < 0 Then intEp0(7) = 0
		End If
		
		dblBemessung1 = 1 / (1 + ((1 - (intEp0(1) * intEp0(7))) / (intEp0(1) * intEp0(7))) + ((1 - intEp0(5)) / intEp0(5)))
		dblBemessung2 = 1 / (1 + ((1 - (intEp0(1) * intEp0(7))) / (intEp0(1) * intEp0(7))) + ((1 - intEp0(11)) / intEp0(11)))
		' Stream 4's capacity is p0(7) · GL(4): 0.9 and 400 give 360.
		intEL(4) = CLng(Math.Round(System.Math.Round(intEp0(7) * intEGL(4))))
		
	End Sub
	
	''' <summary>
	''' Capacity of each four-leg group from its members' weighted volumes and capacities, capped at
	''' txtVerkehrsstrom. Each group has its own Try with an empty Catch. If a text box does not
	''' convert, or a quotient cannot be stored as a Long, that group keeps the 0 set in
	''' StartBerechnung, and the other groups still run.
	''' </summary>
	Private Sub CalcKreuzungLMisch()
		
		Dim intM As Short
		Dim intLNULL As Long
		
		intLNULL = CLng(aktFRM.txtVerkehrsstrom.Text)
		
		'In einer Linie kann nur einer der Aufstellplätze aufgelöst sein.
		Try
			If aktFRM.chkR1Aufweitung.Checked Then
				' When the lane is shorter than the entered places, the group capacity is the
				' fixed intLNULL. Otherwise the group volume is divided by the m-norm of the
				' member ratios, as in CalcKreuzungL.
				If int1LinksabbiegLaenge < CLng(aktFRM.txtR1Plaetze.Text) Then
					intML(1) = intLNULL
				Else
					If CLng(aktFRM.txtR1Plaetze.Text) > 0 Then
						intM = CShort((System.Math.Floor(CLng(aktFRM.txtR1Plaetze.Text) / 6) + 1))
					Else
						intM = 1
					End If
					intML(1) = ((intEGQ(1) + intEGQ(2) + intEGQ(3)) / ((((intEGQ(1) / intEL(1)) ^ intM) + (((intEGQ(2) + intEGQ(3)) / intLNULL) ^ intM)) ^ (1 / intM)))
				End If
			Else
				' Example: GQ 100 on L 400, plus 300 against 1800, gives 400 / (0.25 + 0.167) =
				' 960.
				intML(1) = ((intEGQ(1) + intEGQ(2) + intEGQ(3)) / ((intEGQ(1) / intEL(1)) + ((intEGQ(2) + intEGQ(3)) / intLNULL)))
			End If
			If intML(1) > intLNULL Then intML(1) = intLNULL
		Catch ex As Exception
		End Try
		
		Try
			If aktFRM.chkR7Aufweitung.Checked Then
				If int7LinksabbiegLaenge < CLng(aktFRM.txtR7Plaetze.Text) Then
					intML(3) = intLNULL
				Else
					If CLng(aktFRM.txtR7Plaetze.Text) > 0 Then
						intM = CShort((System.Math.Floor(CLng(aktFRM.txtR7Plaetze.Text) / 6) + 1))
					Else
						intM = 1
					End If
					intML(3) = ((intEGQ(7) + intEGQ(8) + intEGQ(9)) / ((((intEGQ(7) / intEL(7)) ^ intM) + (((intEGQ(8) + intEGQ(9)) / intLNULL) ^ intM)) ^ (1 / intM)))
				End If
			Else
				intML(3) = ((intEGQ(7) + intEGQ(8) + intEGQ(9)) / ((intEGQ(7) / intEL(7)) + ((intEGQ(8) + intEGQ(9)) / intLNULL)))
			End If
			If intML(3) > intLNULL Then intML(3) = intLNULL
		Catch ex As Exception
		End Try
		
		Try
			' A widening selection (index above 0) combines stream 4 with streams 5+6 as √(g4² +
			' (g5 + g6)²). For example, g4 0.3 and g5 + g6 0.4 give 0.5, so 600 vehicles yield
			' 1200 before the cap. Index 0 adds all three ratios instead.
			If aktFRM.cmbR5Aufweitung.SelectedIndex > 0 Then
				intML(2) = ((intEGQ(4) + intEGQ(5) + intEGQ(6)) / (((intEGQ(4) / intEL(4)) ^ 2) + ((intEGQ(5) / intEL(5)) + (intEGQ(6) / intEL(6))) ^ 2) ^ 0.5)
			Else
				intML(2) = ((intEGQ(4) + intEGQ(5) + intEGQ(6)) / ((intEGQ(4) / intEL(4)) + (intEGQ(5) / intEL(5)) + (intEGQ(6) / intEL(6))))
			End If
			If intML(2) > intLNULL Then intML(2) = intLNULL
		Catch ex As Exception
		End Try
		
		Try
			' Group 4 uses the same rule with streams 10, 11 and 12 and cmbR11Aufweitung.
			If aktFRM.cmbR11Aufweitung.SelectedIndex > 0 Then
				intML(4) = ((intEGQ(10) + intEGQ(11) + intEGQ(12)) / (((intEGQ(10) / intEL(10)) ^ 2) + ((intEGQ(11) / intEL(11)) + (intEGQ(12) / intEL(12))) ^ 2) ^ 0.5)
			Else
				intML(4) = ((intEGQ(10) + intEGQ(11) + intEGQ(12)) / ((intEGQ(10) / intEL(10)) + (intEGQ(11) / intEL(11)) + (intEGQ(12) / intEL(12))))
			End If
			If intML(4) > intLNULL Then intML(4) = intLNULL
		Catch ex As Exception
		End Try
		
	End Sub
	
	''' <summary>
	''' Three-leg groups, each in its own Try as in the four-leg version, so a failing group keeps
	''' the initial 0.
	''' </summary>
	Private Sub CalcTKreuzungLMisch()
		
		Dim intLNULL As Long
		
		intLNULL = CLng(aktFRM.txtVerkehrsstrom.Text)
		
		Try
			' Dividing the volume by itself over intLNULL makes group 1 equal intLNULL whenever
			' streams 2 and 3 carry traffic. With no traffic, 0/0 cannot be stored and the 0
			' stays.
			intML(1) = ((intEGQ(2) + intEGQ(3)) / ((intEGQ(2) + intEGQ(3)) / intLNULL))
			If intML(1) > intLNULL Then intML(1) = intLNULL
		Catch ex As Exception
		End Try
		
		Try
			' Group 3 combines stream 7 at its own capacity with stream 8 at intLNULL.
			intML(3) = ((intEGQ(7) + intEGQ(8)) / ((intEGQ(7) / intEL(7)) + (intEGQ(8) / intLNULL)))
			If intML(3) > intLNULL Then intML(3) = intLNULL
		Catch ex As Exception
		End Try
		
		Try
			If aktFRM.cmbR5Aufweitung.SelectedIndex > 0 Then
				' Group 2 follows the four-leg rule with stream 5 left out.
				intML(2) = ((intEGQ(4) + intEGQ(6)) / (((intEGQ(4) / intEL(4)) ^ 2) + ((intEGQ(6) / intEL(6))) ^ 2) ^ 0.5)
			Else
				intML(2) = ((intEGQ(4) + intEGQ(6)) / ((intEGQ(4) / intEL(4)) + (intEGQ(6) / intEL(6))))
			End If
			If intML(2) > intLNULL Then intML(2) = intLNULL
		Catch ex As Exception
		End Try
		
	End Sub
	
	Private Sub CalcSaettigung()
		
		Dim aktIndex As IndexTXT
		'ermittelt die Sättigung der Ströme aus Verkehrsstärke und Leistung
		'Normalerweise haben die Sättigungsgrade einen Wert < 1
		For	Each aktIndex In aktIndexListeE
			' Uses the final capacities, replacing the intEg values for streams 1 and 7 that
			' CalcKreuzungLaenge set from base capacity. Division is Double, so a zero capacity
			' gives Infinity or NaN here.
			intEg(aktIndex.intIndex) = intEGQ(aktIndex.intIndex) / intEL(aktIndex.intIndex)
		Next 
		
		For	Each aktIndex In aktIndexListeM
			intMg(aktIndex.intIndex) = intMGQ(aktIndex.intIndex) / intML(aktIndex.intIndex)
		Next 
		
	End Sub
	
	Private Sub CalcLeistungReserve()
		
		Dim aktIndex As IndexTXT
		'ermittelt die Leistungsreserve der Einzelströme
		For	Each aktIndex In aktIndexListeE
			' A single-stream reserve can be negative when demand exceeds capacity. Only the group
			' reserves below are clipped to 0.
			intELR(aktIndex.intIndex) = intEL(aktIndex.intIndex) - intEGQ(aktIndex.intIndex)
		Next 
		
	End Sub
	
	''' <summary>
	''' Reserve per group = capacity minus the sum of the members' weighted volumes, floored at 0.
	''' intArt selects the four-leg or three-leg member sets, matching CalcVerkehrsstaerkeMisch.
	''' </summary>
	Private Sub CalcLeistungReserveMisch(ByVal intArt As Integer)
		
		'ermittelt die Leistungsreserve der Mischströme
		If intArt = 1 Then
			intMLR(1) = intML(1) - (intEGQ(1) + intEGQ(2) + intEGQ(3))
			If intMLR(1) < 0 Then
				intMLR(1) = 0
			End If
			intMLR(2) = intML(2) - (intEGQ(4) + intEGQ(5) + intEGQ(6))
			If intMLR(2) < 0 Then
				intMLR(2) = 0
			End If
			intMLR(3) = intML(3) - (intEGQ(7) + intEGQ(8) + intEGQ(9))
			If intMLR(3) < 0 Then
				intMLR(3) = 0
			End If
			intMLR(4) = intML(4) - (intEGQ(10) + intEGQ(11) + intEGQ(12))
			If intMLR(4) < 0 Then
				intMLR(4) = 0
			End If
		Else
			intMLR(1) = intML(1) - (intEGQ(2) + intEGQ(3))
			If intMLR(1) < 0 Then
				intMLR(1) = 0
			End If
			intMLR(2) = intML(2) - (intEGQ(4) + intEGQ(6))
			If intMLR(2) < 0 Then
				intMLR(2) = 0
			End If
			intMLR(3) = intML(3) - (intEGQ(7) + intEGQ(8))
			If intMLR(3) < 0 Then
				intMLR(3) = 0
			End If
		End If
		
	End Sub
	
	''' <summary>
	''' Computes the wait for each listed stream and group from the final capacity and weighted
	''' volume, then rates it. FormelWartezeit returns whole seconds, so no value falls between 19
	''' and 20. Its −1 results and any wait above 45 both rate "ungünstig".
	''' </summary>
	Private Sub CalcWartezeit()
		
		Dim dblTemp As Double
		
		Dim aktIndex As IndexTXT
		For Each aktIndex In aktIndexListeE
			intEW(aktIndex.intIndex) = FormelWartezeit(intEL(aktIndex.intIndex), intEGQ(aktIndex.intIndex), 0)
			dblTemp = intEW(aktIndex.intIndex)
			' Example: a wait of 30 s rates "ausreichend", and 12 s rates "gut".
			If dblTemp >= 0 AndAlso dblTemp <= 19 Then
				intEQS(aktIndex.intIndex) = "gut"
			ElseIf dblTemp >= 20 AndAlso dblTemp <= 45 Then 
				intEQS(aktIndex.intIndex) = "ausreichend"
			Else
				intEQS(aktIndex.intIndex) = "ungünstig"
			End If
		Next 
		
		For Each aktIndex In aktIndexListeM
			intMW(aktIndex.intIndex) = FormelWartezeit(intML(aktIndex.intIndex), intMGQ(aktIndex.intIndex), 1)
			dblTemp = intMW(aktIndex.intIndex)
			If dblTemp >= 0 AndAlso dblTemp <= 19 Then
				intMQS(aktIndex.intIndex) = "gut"
			ElseIf dblTemp >= 20 AndAlso dblTemp <= 45 Then 
				intMQS(aktIndex.intIndex) = "ausreichend"
			Else
				intMQS(aktIndex.intIndex) = "ungünstig"
			End If
		Next 
		
	End Sub
	
	''' <summary>
	''' Mean waiting time as a Long for a stream with capacity mmy and volume q, both per hour; the
	''' Single result is rounded into the Long return. Both rates are converted to per-second
	''' values, scaled by txtMueNull and txtQNull, and combined with the time in txtWartezeit in the
	''' closed form below.
	''' </summary>
	Public Function FormelWartezeit(ByVal mmy As Single, ByVal q As Single, Optional ByVal intArt As Short = 0) As Long
		
		Dim mey As Single
		Dim qey As Single
		Dim MUE As Single
		Dim Q0 As Single
		Dim tw As Single
		Dim HI As Single
		Dim ract As Single
		Dim pp As Single
		Dim dblFahrzeug As Double
		
		dblFahrzeug = CDbl(aktFRM.txtFahrzeug.Text)
		Try
			' Zero capacity with positive demand returns -1, and CalcWartezeit rates that
			' "ungünstig" because it is below 0. If anything inside the Try throws, the function
			' also returns -1 when there is demand; with none (the formula gives NaN) it returns 0.
			If (mmy = 0 And q > 0) Then
				FormelWartezeit = -1
				Exit Function
			End If
			' Converts to per-second rates so that 1/mmy is the service time in seconds. For
			' example, 720 per hour becomes 0.2 per second, or 5 s.
			mmy = mmy / 3600
			q = q / 3600
			
			MUE = mmy * CDbl(aktFRM.txtMueNull.Text)
			Q0 = q * CDbl(aktFRM.txtQNull.Text)
			' CLng rounds a fractional entry to a whole number before it is stored in the Single.
			tw = CLng(aktFRM.txtWartezeit.Text)
			
			' ract and pp are intermediates shared by HI and qey. mey is then the larger root of
			' m² + HI·m − qey/4 = 0.
			ract = (1 - (((mmy - MUE) + Q0) / q))
			pp = Q0 / (MUE * (MUE - Q0))
			HI = ((1 / (MUE - Q0)) * ((tw / 2) * (mmy - q) * ract + (ract - ((mmy - MUE) + Q0) / mmy))) + pp
			qey = ((2 * tw * ract) / (MUE - Q0)) * ((q / mmy) - ((mmy - q) * pp))
			mey = 0.5 * (System.Math.Sqrt(HI ^ 2 + qey) - HI)
			
			' Result = mey + pp + 1/mmy, in seconds, rounded when returned as a Long.
			FormelWartezeit = mey + pp + (1 / mmy)
		Catch ex As Exception
			If q > 0 Then FormelWartezeit = -1
		End Try
	End Function
	
	''' <summary>
	''' Same computation as FormelWartezeit, but the result is a Double.
	''' </summary>
	Public Function FormelWartezeit2(ByVal mmy As Single, ByVal q As Single, Optional ByVal intArt As Short = 0) As Double
		
		Dim mey As Single
		Dim qey As Single
		Dim MUE As Single
		Dim Q0 As Single
		Dim tw As Single
		Dim HI As Single
		Dim ract As Single
		Dim pp As Single
		Dim dblFahrzeug As Double
		
		dblFahrzeug = CDbl(aktFRM.txtFahrzeug.Text)
		' The Catch below is empty, so an exception inside the formula makes this version return 0
		' whatever the demand.
		Try
			' As in FormelWartezeit, zero capacity with demand returns -1 and a demand of zero
			' returns 0, so a left-turn stream without load adds no waiting time to TW + TV of qgmax.
			If (mmy = 0 And q > 0) Or (mmy > 0 And q = 0) Or (mmy = 0 And q = 0) Then
				If q > 0 Then FormelWartezeit2 = -1
				Exit Function
			End If
			' Same per-second conversion and closed form as FormelWartezeit. The Double result is
			' what CalcKreuzungLinks rounds to two decimals for TW.
			mmy = mmy / 3600
			q = q / 3600
			
			MUE = mmy * CDbl(aktFRM.txtMueNull.Text)
			Q0 = q * CDbl(aktFRM.txtQNull.Text)
			tw = CLng(aktFRM.txtWartezeit.Text)
			
			ract = (1 - (((mmy - MUE) + Q0) / q))
			pp = Q0 / (MUE * (MUE - Q0))
			HI = ((1 / (MUE - Q0)) * ((tw / 2) * (mmy - q) * ract + (ract - ((mmy - MUE) + Q0) / mmy))) + pp
			qey = ((2 * tw * ract) / (MUE - Q0)) * ((q / mmy) - ((mmy - q) * pp))
			mey = 0.5 * (System.Math.Sqrt(HI ^ 2 + qey) - HI)
			
			FormelWartezeit2 = mey + pp + (1 / mmy)
		Catch ex As Exception
		End Try
	End Function
End Module

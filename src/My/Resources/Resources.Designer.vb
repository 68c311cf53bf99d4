Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("VeldeFen.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property butAbbrechen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("butAbbrechen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property butAktivieren() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("butAktivieren", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property butBeenden() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("butBeenden", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property butBerechnen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("butBerechnen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property butEdit24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("butEdit24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property butEdit48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("butEdit48", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property butEinstellungen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("butEinstellungen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property butKey() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("butKey", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property butKreis24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("butKreis24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property butKreis48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("butKreis48", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property butKreuz24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("butKreuz24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property butKreuz48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("butKreuz48", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property butLeeren() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("butLeeren", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property butLoeschen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("butLoeschen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property butManuell() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("butManuell", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property butNetzwerk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("butNetzwerk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property butNeu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("butNeu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property butNeu24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("butNeu24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property butNeu48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("butNeu48", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property butOK24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("butOK24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property butOK48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("butOK48", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property butPrinter() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("butPrinter", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property butSchreiben() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("butSchreiben", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property butSearch() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("butSearch", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property butWeiter() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("butWeiter", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property C1_C1Report_4() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("C1_C1Report_4", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property C1_Win_4() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("C1_Win_4", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property C1_Win_C1Document_4() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("C1_Win_C1Document_4", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property C1_Win_C1Report_4() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("C1_Win_C1Report_4", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property C1_Win_C1Ssrs_4() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("C1_Win_C1Ssrs_4", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property RENBEDORIcon() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("RENBEDORIcon", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kreis3Arme() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kreis3Arme", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kreis4Arme() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kreis4Arme", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kreis5Arme() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kreis5Arme", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kreis6Arme() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kreis6Arme", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kreis7Arme() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kreis7Arme", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kreis8Arme() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kreis8Arme", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property KreisLeer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("KreisLeer", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property picBackground600() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("picBackground600", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to ﻿<?xml version="1.0" encoding="utf-8"?>
        '''<Report>
        '''  <ReportInfo>
        '''    <Name>Auswertung Produktgruppe</Name>
        '''  </ReportInfo>
        '''  <ReportParameters>
        '''    <Parameter Name="Report_Parameter_0" Type="System.String" />
        '''  </ReportParameters>
        '''  <DataSources>
        '''    <Data Name="Data1" Type="System.String" RecordSource="SELECT tblRENBEDORProduktgruppe.IDProduktgruppe, tblRENBEDORProduktgruppe.strProduktgruppe, tblStraße.*, tblOrt.*
        '''FROM (tblRENBEDORProduktgruppe INNER JOIN qryFallGrund ON tblRENBEDORProduktgruppe.ProduktgruppenID = qryFallGrund.ProduktgruppenID) INNER JOIN tblStraße ON qryFallGrund.StraßeIndex = tblStraße.lfdNummer LEFT JOIN tblOrt ON tblStraße.ortIndex = tblOrt.lfdNummer
        '''GROUP BY tblRENBEDORProduktgruppe.IDProduktgruppe, tblRENBEDORProduktgru [rest of string was truncated]&quot;;.
        '''</summary>
        Friend ReadOnly Property repRENBEDOR1() As String
            Get
                Return ResourceManager.GetString("repRENBEDOR1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to ﻿<?xml version="1.0" encoding="utf-8"?>
        '''<Report>
        '''  <ReportInfo>
        '''    <Name>rptFS</Name>
        '''  </ReportInfo>
        '''  <ReportParameters>
        '''    <Parameter Name="Report_Parameter_0" Type="System.String" />
        '''  </ReportParameters>
        '''  <DataSources>
        '''    <Data Name="Data1" Type="System.String" RecordSource="SELECT tblRENBEDORProduktgruppe.IDProduktgruppe, tblRENBEDORProduktgruppe.strProduktgruppe, tblStraße.*, tblOrt.*
        '''FROM (tblRENBEDORProduktgruppe INNER JOIN qryFallGrund ON tblRENBEDORProduktgruppe.ProduktgruppenID = qryFallGrund.ProduktgruppenID) INNER JOIN tblStraße ON qryFallGrund.StraßeIndex = tblStraße.lfdNummer LEFT JOIN tblOrt ON tblStraße.ortIndex = tblOrt.lfdNummer
        '''GROUP BY tblRENBEDORProduktgruppe.IDProduktgruppe, tblRENBEDORProduktgr [rest of string was truncated]&quot;;.
        '''</summary>
        Friend ReadOnly Property repRENBEDOR2() As String
            Get
                Return ResourceManager.GetString("repRENBEDOR2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tabArm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tabArm", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tabBemerkung() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tabBemerkung", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tabBezeichnung() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tabBezeichnung", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tabEinSpKFZ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tabEinSpKFZ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tabFahrrad() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tabFahrrad", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tabFussgaenger() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tabFussgaenger", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tabFZAllg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tabFZAllg", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tabKg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tabKg", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tabKreisArm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tabKreisArm", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tabKw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tabKw", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tabLA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tabLA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tabLE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tabLE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tabLKW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tabLKW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tabLKWAH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tabLKWAH", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tabLOS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tabLOS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tabLST95() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tabLST95", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tabLST99() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tabLST99", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tabN95() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tabN95", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tabN99() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tabN99", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tabPKW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tabPKW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tabQE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tabQE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tabQEQuer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tabQEQuer", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tabQFG() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tabQFG", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tabQK() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tabQK", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tabQualitaet() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tabQualitaet", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tabR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tabR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tabVon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tabVon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tabZu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tabZu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace

' Partial Windows Forms form that declares its controls and the state fields set by callers before
' it is shown, such as a node ID, a call mode, a file name and flags. The constructor builds the
' controls through InitializeComponent. Dispose frees the designer's component container before
' the base form is disposed.
Imports System.Math

Imports EasyTab
Imports EasyTransaction

Imports NachweisKernel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmKreisEingabe
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents optFahrzeugeingabe2 As System.Windows.Forms.RadioButton
    Friend WithEvents optFahrzeugeingabe1 As System.Windows.Forms.RadioButton
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents panErgebnisseTop As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraPanel4 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraPanel5 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents cmdTest As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtRelation As System.Windows.Forms.TextBox
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents picKreis As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents picKreis2 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents picKreis3 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents picLegende As Infragistics.Win.UltraWinEditors.UltraPictureBox

    Public intIDKnoten As String            'ID des Knotenpunktes
    ''' <summary>
    ''' Kept as Short, so callers pass one of these small codes.
    ''' </summary>
    Public intArt As Short                  'von Aufruf: 0 =  neu (aus SelDat),  1 = ändern,  2 = Änderungsvorschlag
    Public strDatei As String
    Public bolKnotenAufbau As Boolean

    Public bolKreuzungImport As Boolean = False

    ''' <summary>
    ''' Both DataSets are created along with the form, so they start empty rather than Nothing.
    ''' </summary>
    Dim dsKnoten As New DataSet
    Dim dsKnotenCopy As New DataSet

    Dim dsBemessungGesamt As New DataSet
    Dim dsErgebnis As New DataSet

    ''' <summary>
    ''' bolFirstStart and bolAufbau start True and the other two flags start False, so the form
    ''' begins in its initial-setup state.
    ''' </summary>
    Dim bolFirstStart As Boolean = True
    Dim bolErgebnisShowBemerkung As Boolean = False
    Dim bolAufbau As Boolean = True
    Dim bolReduzierung As Boolean = False

    Dim intOrgAnzahl As Int16 = 0

    ''' <summary>
    ''' The WithEvents controls stay Nothing until InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if components.Dispose throws.
        Try
            ' When disposing is False (finalizer path), the managed container is left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

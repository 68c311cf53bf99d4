' Declares the state of a Windows Forms dialog: one DataSet created together with the form, a
' second DataSet reference that stays Nothing until something assigns it, public fields that any
' code holding the form can read or set, and two Boolean flags. Everything else is a Friend
' WithEvents reference to a panel, picture box, check box, radio button, combo box, text box,
' label, list view or column header, so any method of the class can bind to these controls with a
' Handles clause. Each control reference is Nothing until a control object is assigned to it, so
' code that reads a control must run after that assignment. The Infragistics imports let types
' from those namespaces be named without qualification.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmKnotenEingabe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The New in the declaration runs as part of construction, so this DataSet exists before any
    ''' event of the form fires. It starts with no tables, so code that indexes its Tables
    ''' collection must fill or add tables first, or it gets an index error.
    ''' </summary>
    Private dsKnoten As New DataSet
    ''' <summary>
    ''' No initializer, so this stays Nothing until assigned, and using it earlier throws
    ''' NullReferenceException. Assigning dsKnoten to it directly would make both fields point at
    ''' one object, so edits through either would show in both. DataSet.Copy builds a separate
    ''' object with the same structure and rows.
    ''' </summary>
    Private dsKnotenCopy As DataSet
    ''' <summary>
    ''' Declared as String despite its prefix, so comparisons are textual, not numeric: "7" and "07"
    ''' are different values. If nothing sets it, it is Nothing, not zero.
    ''' </summary>
    Public intIDKnoten As String
    ''' <summary>
    ''' An Integer field defaults to 0 if nothing sets it, so code that branches on it cannot tell
    ''' an unset value from a deliberate 0.
    ''' </summary>
    Public intArt As Integer
    ''' <summary>
    ''' Defaults to Nothing, so calling String members on it before it is set throws
    ''' NullReferenceException.
    ''' </summary>
    Public strDatei As String
    ''' <summary>
    ''' Defaults to False. As a Public field, any code holding the form reference can change it at
    ''' any time, even after the form is open, with no check or notification.
    ''' </summary>
    Public bolKreisImport As Boolean
    'Wird TRUE gesetzt, wenn die Eingabe durch den Klick auf 'Aufbauen' von der Erstellung eines Knotens im FLS angestoßen wurde
    Public bolKnotenAufbau As Boolean
    'bemerkt den Formload, um Änderungen an den Kontrollen unmittelbar nach dem Start von Form AUS zu starten.
    Private bolFirstStart As Boolean = True
#Region " Zeugs "
    ''' <summary>
    ''' Starts as Nothing. Once a container is assigned, disposing it disposes every component that
    ''' was added to it, so anything registered there shares the container's lifetime.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#Region " Code für Windows Form-Designer "

    ''' <summary>
    ''' With WithEvents, assigning a new control to one of these fields detaches the Handles-bound
    ''' handlers from the old object and attaches them to the new one. Setting the field to Nothing
    ''' detaches them. Friend makes the field reachable from any code in the same assembly.
    ''' </summary>
    Friend WithEvents panEingabe As System.Windows.Forms.Panel
    ''' <summary>
    ''' A PictureBox shows whatever Image is assigned to it. Setting Image to Nothing clears the
    ''' picture. The previous image object is not disposed by that assignment.
    ''' </summary>
    Friend WithEvents picKreuzung As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' SelectedIndex is -1 while nothing is selected, and SelectedItem is then Nothing. Code that
    ''' reads the choice should handle that case.
    ''' </summary>
    Friend WithEvents cmbR11Aufweitung As System.Windows.Forms.ComboBox
    Friend WithEvents picR8Vorfahrt As System.Windows.Forms.PictureBox
    Friend WithEvents picR7Vorfahrt As System.Windows.Forms.PictureBox
    Friend WithEvents picR2Vorfahrt As System.Windows.Forms.PictureBox
    Friend WithEvents picR1Vorfahrt As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Each CheckBox reports Checked as True or False. CheckedChanged fires whenever code sets
    ''' Checked to a different value, not only on user clicks, so handlers can also run while code
    ''' fills the form.
    ''' </summary>
    Friend WithEvents chkR9Insel As System.Windows.Forms.CheckBox
    Friend WithEvents chkR3Insel As System.Windows.Forms.CheckBox
    Friend WithEvents chkR9Aufweitung As System.Windows.Forms.CheckBox
    Friend WithEvents chkR7Aufweitung As System.Windows.Forms.CheckBox
    Friend WithEvents chkR3Aufweitung As System.Windows.Forms.CheckBox
    Friend WithEvents chkR1Aufweitung As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' TextBox.Text is always a String, and an empty box gives "". Numeric use needs an explicit
    ''' parse, and a parse that depends on the current culture may read a decimal comma differently
    ''' from a decimal point.
    ''' </summary>
    Friend WithEvents txtR7Plaetze As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The labels only show text. Setting Text at run time replaces what was there without raising
    ''' any input event.
    ''' </summary>
    Friend WithEvents lblGeo5 As System.Windows.Forms.Label
    Friend WithEvents lblGeo4 As System.Windows.Forms.Label
    Friend WithEvents lblGeo3 As System.Windows.Forms.Label
    Friend WithEvents lblGeo2 As System.Windows.Forms.Label
    Friend WithEvents lblGeo1 As System.Windows.Forms.Label
    Friend WithEvents lblR12Geometrie As System.Windows.Forms.Label
    Friend WithEvents lblR11Geometrie As System.Windows.Forms.Label
    Friend WithEvents lblR10Geometrie As System.Windows.Forms.Label
    Friend WithEvents lblR9Geometrie As System.Windows.Forms.Label
    Friend WithEvents lblR8Geometrie As System.Windows.Forms.Label
    Friend WithEvents lblR7Geometrie As System.Windows.Forms.Label
    Friend WithEvents lblR6Geometrie As System.Windows.Forms.Label
    Friend WithEvents lblR5Geometrie As System.Windows.Forms.Label
    Friend WithEvents lblR4Geometrie As System.Windows.Forms.Label
    Friend WithEvents lblR3Geometrie As System.Windows.Forms.Label
    Friend WithEvents lblR2Geometrie As System.Windows.Forms.Label
    Friend WithEvents lblR1Geometrie As System.Windows.Forms.Label
    ''' <summary>
    ''' A GroupBox is a container. With the default AutoCheck, checking a RadioButton unchecks the
    ''' other RadioButtons in the same parent container. Which options exclude each other therefore
    ''' depends on the container each button is added to, not on the order of these declarations.
    ''' </summary>
    Friend WithEvents gbKreuzung As System.Windows.Forms.GroupBox
    Friend WithEvents gbBallungsraum As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' CheckedChanged fires for both radio buttons of an exclusive pair when the selection moves,
    ''' once for the button being cleared and once for the one being set. A handler that reacts to
    ''' the choice should check which button is now Checked.
    ''' </summary>
    Friend WithEvents optBallungsraum2 As System.Windows.Forms.RadioButton
    Friend WithEvents optBallungsraum1 As System.Windows.Forms.RadioButton
    Friend WithEvents gbInnerorts As System.Windows.Forms.GroupBox
    Friend WithEvents optInnerorts2 As System.Windows.Forms.RadioButton
    Friend WithEvents optInnerorts1 As System.Windows.Forms.RadioButton
    Friend WithEvents optKreuzung2 As System.Windows.Forms.RadioButton
    Friend WithEvents optKreuzung1 As System.Windows.Forms.RadioButton
    Friend WithEvents gbR2Fahrsteifen As System.Windows.Forms.GroupBox
    Friend WithEvents optR2Fahrsteifen2 As System.Windows.Forms.RadioButton
    Friend WithEvents optR2Fahrsteifen1 As System.Windows.Forms.RadioButton
    Friend WithEvents gbR8Fahrsteifen As System.Windows.Forms.GroupBox
    Friend WithEvents optR8Fahrsteifen2 As System.Windows.Forms.RadioButton
    Friend WithEvents optR8Fahrsteifen1 As System.Windows.Forms.RadioButton
    Friend WithEvents gbR5Vorrang As System.Windows.Forms.GroupBox
    Friend WithEvents optR5Vorrang2 As System.Windows.Forms.RadioButton
    Friend WithEvents optR5Vorrang1 As System.Windows.Forms.RadioButton
    Friend WithEvents gbR11Vorrang As System.Windows.Forms.GroupBox
    Friend WithEvents optR11Vorrang2 As System.Windows.Forms.RadioButton
    Friend WithEvents optR11Vorrang1 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Filling Items or setting SelectedIndex from code raises SelectedIndexChanged just as a user
    ''' pick does.
    ''' </summary>
    Friend WithEvents cmbR5Aufweitung As System.Windows.Forms.ComboBox
    Friend WithEvents gbFahrzeugeingabe As System.Windows.Forms.GroupBox
    Friend WithEvents optFahrzeugeingabe2 As System.Windows.Forms.RadioButton
    Friend WithEvents optFahrzeugeingabe1 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' These text boxes share one name prefix with their column, but nothing in the declarations
    ''' links them. Each one is read and written separately.
    ''' </summary>
    Friend WithEvents txtR12LKWlang As System.Windows.Forms.TextBox
    Friend WithEvents txtR12Fahrzeug As System.Windows.Forms.TextBox
    Friend WithEvents txtR12KFZeinspurig As System.Windows.Forms.TextBox
    Friend WithEvents txtR12PKW As System.Windows.Forms.TextBox
    Friend WithEvents txtR12LKW As System.Windows.Forms.TextBox
    Friend WithEvents lblR12Verkehr As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextChanged fires on every edit, including assignments from code, so a handler that writes
    ''' back into the same box can trigger itself again.
    ''' </summary>
    Friend WithEvents txtQNull As System.Windows.Forms.TextBox
    Friend WithEvents txtMueNull As System.Windows.Forms.TextBox
    Friend WithEvents txtWartezeit As System.Windows.Forms.TextBox
    Friend WithEvents txtPHIb As System.Windows.Forms.TextBox
    Friend WithEvents txtVerkehrsstrom As System.Windows.Forms.TextBox
    Friend WithEvents txtFahrzeug As System.Windows.Forms.TextBox
    Friend WithEvents txtLKWlang As System.Windows.Forms.TextBox
    Friend WithEvents txtLKW As System.Windows.Forms.TextBox
    Friend WithEvents txtPKW As System.Windows.Forms.TextBox
    Friend WithEvents txtMotorrad As System.Windows.Forms.TextBox
    Friend WithEvents txtFahrrad As System.Windows.Forms.TextBox
    Friend WithEvents txtb2 As System.Windows.Forms.TextBox
    Friend WithEvents txtb1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The tx and txs prefixes below are used as they stand. Code that looks controls up by name
    ''' must match these exact strings, since a lookup in the Controls collection compares names as
    ''' text.
    ''' </summary>
    Friend WithEvents txZFZREoRH As System.Windows.Forms.TextBox
    Friend WithEvents txZFZREoRV As System.Windows.Forms.TextBox
    Friend WithEvents txZFZREmRH As System.Windows.Forms.TextBox
    Friend WithEvents txZFZREmRV As System.Windows.Forms.TextBox
    Friend WithEvents txZFZKRoRH As System.Windows.Forms.TextBox
    Friend WithEvents txZFZKRoRV As System.Windows.Forms.TextBox
    Friend WithEvents txZFZKRmRH As System.Windows.Forms.TextBox
    Friend WithEvents txZFZKRmRV As System.Windows.Forms.TextBox
    Friend WithEvents txZFZLEoRH As System.Windows.Forms.TextBox
    Friend WithEvents txZFZLEoRV As System.Windows.Forms.TextBox
    Friend WithEvents txZFZLEmRH As System.Windows.Forms.TextBox
    Friend WithEvents txZFZLEmRV As System.Windows.Forms.TextBox
    Friend WithEvents txZFZREI As System.Windows.Forms.TextBox
    Friend WithEvents txZFZKRI As System.Windows.Forms.TextBox
    Friend WithEvents txZFZLEI As System.Windows.Forms.TextBox
    Friend WithEvents txZFZLAI As System.Windows.Forms.TextBox
    Friend WithEvents txZFZLAoR As System.Windows.Forms.TextBox
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents Label162 As System.Windows.Forms.Label
    ''' <summary>
    ''' In a ListView in Details view, a SubItems entry lines up with the column at the same
    ''' position in the Columns collection, counting from zero, where the first column shows the
    ''' item text. The order in which headers are added there, not the order declared here, decides
    ''' which value lands under which heading.
    ''' </summary>
    Friend WithEvents lstMischstroeme As System.Windows.Forms.ListView
    ''' <summary>
    ''' A ColumnHeader has no data of its own. It only sets the heading text, width and alignment of
    ''' one column of the ListView it is added to.
    ''' </summary>
    Friend WithEvents colMRelation As System.Windows.Forms.ColumnHeader
    Friend WithEvents colMGQ As System.Windows.Forms.ColumnHeader
    Friend WithEvents colML As System.Windows.Forms.ColumnHeader
    Friend WithEvents colMg As System.Windows.Forms.ColumnHeader
    Friend WithEvents colMLR As System.Windows.Forms.ColumnHeader
    Friend WithEvents colMW As System.Windows.Forms.ColumnHeader
    Friend WithEvents colMQS As System.Windows.Forms.ColumnHeader
    Friend WithEvents lbl01Streifen As System.Windows.Forms.Label
    Friend WithEvents lbl07Streifen As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like the other radio buttons, these are exclusive only among siblings in one container.
    ''' Setting Checked from code also unchecks the siblings and raises CheckedChanged on each
    ''' button that changes.
    ''' </summary>
    Friend WithEvents optR3Vorrang2 As System.Windows.Forms.RadioButton
    Friend WithEvents optR3Vorrang1 As System.Windows.Forms.RadioButton
    Friend WithEvents optR9Vorrang2 As System.Windows.Forms.RadioButton
    Friend WithEvents optR9Vorrang1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label140 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like every TextBox here, this allows free text unless ReadOnly is set, so values read back
    ''' may be empty or malformed.
    ''' </summary>
    Friend WithEvents txtDatengrundlage As System.Windows.Forms.TextBox
    Friend WithEvents Label141 As System.Windows.Forms.Label
    ''' <summary>
    ''' Several picture boxes can show the same Image object. Changing or disposing that one object
    ''' affects every box that shows it.
    ''' </summary>
    Friend WithEvents picKreuzung1 As System.Windows.Forms.PictureBox
    Friend WithEvents picKreuzung2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblR8Name As System.Windows.Forms.Label
    Friend WithEvents lblR5Name As System.Windows.Forms.Label
    Friend WithEvents lblR11Name As System.Windows.Forms.Label
    Friend WithEvents lblR2Name As System.Windows.Forms.Label
    Friend WithEvents lblR2Name1 As System.Windows.Forms.Label
    Friend WithEvents lblR11Name1 As System.Windows.Forms.Label
    Friend WithEvents lblR5Name1 As System.Windows.Forms.Label
    Friend WithEvents lblR8Name1 As System.Windows.Forms.Label
    Friend WithEvents lblR2Name2 As System.Windows.Forms.Label
    Friend WithEvents lblR11Name2 As System.Windows.Forms.Label
    Friend WithEvents lblR5Name2 As System.Windows.Forms.Label
    Friend WithEvents lblR8Name2 As System.Windows.Forms.Label
    ''' <summary>
    ''' These boxes hold free text and are separate controls from the labels in the group above.
    ''' Changing one does not update the other unless code copies the value across.
    ''' </summary>
    Friend WithEvents txsR5Name As System.Windows.Forms.TextBox
    Friend WithEvents txsR8Name As System.Windows.Forms.TextBox
    Friend WithEvents txsR2Name As System.Windows.Forms.TextBox
    Friend WithEvents txsR11Name As System.Windows.Forms.TextBox
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents gbR3Vorrang As System.Windows.Forms.GroupBox
    Friend WithEvents gbR9Vorrang As System.Windows.Forms.GroupBox
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents Label154 As System.Windows.Forms.Label
    Friend WithEvents Label155 As System.Windows.Forms.Label
    Friend WithEvents Label156 As System.Windows.Forms.Label
    Friend WithEvents Label157 As System.Windows.Forms.Label
    ''' <summary>
    ''' This box, like the others, is separate from any label next to it. Validation or range checks
    ''' on its value have to be done by the code that reads it.
    ''' </summary>
    Friend WithEvents txtPHIbMAX As System.Windows.Forms.TextBox
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents txtd As System.Windows.Forms.TextBox
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents Label169 As System.Windows.Forms.Label
    Friend WithEvents Label170 As System.Windows.Forms.Label
    Friend WithEvents txtK As System.Windows.Forms.TextBox
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents txtVA As System.Windows.Forms.TextBox
    Friend WithEvents Label176 As System.Windows.Forms.Label
    ''' <summary>
    ''' If a data source is bound through DataSource with DisplayMember and ValueMember,
    ''' SelectedValue returns the ValueMember field of the chosen row. It is Nothing when nothing is
    ''' selected.
    ''' </summary>
    Friend WithEvents cmbIDStrassenkategorie As System.Windows.Forms.ComboBox
    Friend WithEvents cmbVP As System.Windows.Forms.ComboBox
    Friend WithEvents lblLinksV1 As System.Windows.Forms.Label
    Friend WithEvents lblLinksV7 As System.Windows.Forms.Label
    Friend WithEvents Label178 As System.Windows.Forms.Label
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents Label181 As System.Windows.Forms.Label
    Friend WithEvents Label183 As System.Windows.Forms.Label
    Friend WithEvents Label184 As System.Windows.Forms.Label
    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents Label186 As System.Windows.Forms.Label
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents Label189 As System.Windows.Forms.Label
    Friend WithEvents Label190 As System.Windows.Forms.Label
    Friend WithEvents Label191 As System.Windows.Forms.Label
    Friend WithEvents Label192 As System.Windows.Forms.Label
    Friend WithEvents Label193 As System.Windows.Forms.Label
    Friend WithEvents Label194 As System.Windows.Forms.Label
    Friend WithEvents Label195 As System.Windows.Forms.Label
    Friend WithEvents Label196 As System.Windows.Forms.Label
    Friend WithEvents Label197 As System.Windows.Forms.Label
    Friend WithEvents Label198 As System.Windows.Forms.Label
    Friend WithEvents Label199 As System.Windows.Forms.Label
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents Label202 As System.Windows.Forms.Label
    ''' <summary>
    ''' Which ListView each numbered ColumnHeader belongs to is set only when it is added to that
    ''' list's Columns collection. Its number does not tie it to any list.
    ''' </summary>
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents Label205 As System.Windows.Forms.Label
    Friend WithEvents Label206 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Items.Clear removes the rows but keeps the columns. Refilling a list therefore needs only
    ''' new items, as long as each item carries one SubItem per column in the same order.
    ''' </summary>
    Friend WithEvents lstLinksabbiege As System.Windows.Forms.ListView
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents Label177 As System.Windows.Forms.Label
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents Label208 As System.Windows.Forms.Label
    Friend WithEvents Label209 As System.Windows.Forms.Label
    Friend WithEvents Label210 As System.Windows.Forms.Label
    Friend WithEvents Label211 As System.Windows.Forms.Label
    Friend WithEvents Label212 As System.Windows.Forms.Label
    Friend WithEvents Label213 As System.Windows.Forms.Label
    Friend WithEvents Label214 As System.Windows.Forms.Label
    Friend WithEvents Label215 As System.Windows.Forms.Label
    Friend WithEvents Label216 As System.Windows.Forms.Label
    Friend WithEvents Label217 As System.Windows.Forms.Label
    Friend WithEvents Label218 As System.Windows.Forms.Label
    Friend WithEvents Label219 As System.Windows.Forms.Label
    Friend WithEvents Label220 As System.Windows.Forms.Label
    Friend WithEvents Label221 As System.Windows.Forms.Label
    Friend WithEvents Label222 As System.Windows.Forms.Label
    Friend WithEvents Label223 As System.Windows.Forms.Label
    Friend WithEvents Label224 As System.Windows.Forms.Label
    Friend WithEvents Label225 As System.Windows.Forms.Label
    Friend WithEvents Label226 As System.Windows.Forms.Label
    Friend WithEvents Label227 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ColumnHeader can belong to only one ListView at a time. Adding one that is already in
    ''' another list's Columns collection raises an error, so each list needs its own header
    ''' objects.
    ''' </summary>
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label232 As System.Windows.Forms.Label
    Friend WithEvents Label233 As System.Windows.Forms.Label
    Friend WithEvents Label234 As System.Windows.Forms.Label
    Friend WithEvents Label235 As System.Windows.Forms.Label
    Friend WithEvents Label239 As System.Windows.Forms.Label
    Friend WithEvents Label240 As System.Windows.Forms.Label
    Friend WithEvents Label241 As System.Windows.Forms.Label
    Friend WithEvents Label242 As System.Windows.Forms.Label
    Friend WithEvents Label243 As System.Windows.Forms.Label
    Friend WithEvents Label244 As System.Windows.Forms.Label
    Friend WithEvents Label245 As System.Windows.Forms.Label
    Friend WithEvents Label246 As System.Windows.Forms.Label
    Friend WithEvents Label247 As System.Windows.Forms.Label
    Friend WithEvents Label248 As System.Windows.Forms.Label
    Friend WithEvents Label249 As System.Windows.Forms.Label
    Friend WithEvents Label250 As System.Windows.Forms.Label
    Friend WithEvents Label251 As System.Windows.Forms.Label
    Friend WithEvents Label256 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Each of these two lists keeps its own Items collection, so rows added to one never appear in
    ''' the other. Code that shows the same results in both lists has to add the rows to each list
    ''' separately.
    ''' </summary>
    Friend WithEvents lstZusammenLinks As System.Windows.Forms.ListView
    Friend WithEvents lstZusammenStroeme As System.Windows.Forms.ListView
    Friend WithEvents lblR2Name3 As System.Windows.Forms.Label
    Friend WithEvents lblR11Name3 As System.Windows.Forms.Label
    Friend WithEvents lblR5Name3 As System.Windows.Forms.Label
    Friend WithEvents lblR8Name3 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like the other picture boxes, its size mode and Image decide how a picture is scaled or
    ''' cropped inside the box's fixed bounds.
    ''' </summary>
    Friend WithEvents picKreuzung3 As System.Windows.Forms.PictureBox
    Friend WithEvents lblPHIAlt As System.Windows.Forms.Label
    Friend WithEvents Label228 As System.Windows.Forms.Label
    ''' <summary>
    ''' These numbered text boxes are separate controls. Reading or writing their Text has no effect
    ''' on any other box, whatever the numbering.
    ''' </summary>
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label229 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label231 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label236 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Updating a label's Text from code inside a long loop may not show on screen until the UI
    ''' thread handles messages again.
    ''' </summary>
    Friend WithEvents lblPHI As System.Windows.Forms.Label
    Friend WithEvents Label253 As System.Windows.Forms.Label
    Friend WithEvents Label254 As System.Windows.Forms.Label
    Friend WithEvents Label255 As System.Windows.Forms.Label
    Friend WithEvents Label230 As System.Windows.Forms.Label
    Friend WithEvents Label237 As System.Windows.Forms.Label
    Friend WithEvents Label238 As System.Windows.Forms.Label
    Friend WithEvents Label252 As System.Windows.Forms.Label
    ''' <summary>
    ''' Width set to -2 sizes a column to fit its heading, and -1 to fit its longest entry, once the
    ''' column belongs to a list in Details view.
    ''' </summary>
    Friend WithEvents colN95 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label259 As System.Windows.Forms.Label
    Friend WithEvents Label260 As System.Windows.Forms.Label
    Friend WithEvents Label261 As System.Windows.Forms.Label
    Friend WithEvents Label262 As System.Windows.Forms.Label
    Friend WithEvents Label258 As System.Windows.Forms.Label
    ''' <summary>
    ''' This is the last control reference declared. Like all the others, it is Nothing until a
    ''' Label is assigned to it.
    ''' </summary>
    Friend WithEvents Label257 As System.Windows.Forms.Label
#End Region

#End Region

End Class

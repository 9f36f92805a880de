' Declares the designer-managed half of the main window: the controls it can handle events from,
' disposal of its component container, and the form's working state. A Jet OLE DB connection to an
' Access file in the application's startup folder is built with each form instance but not opened.
' Seven arrays of control positions and several selection and status fields hold state for the
' form's other code.
Imports System.Data.OleDb

Namespace hp
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form still releases its own resources even if disposing
        ' the component container throws.
        Try
            ' The container is released only on explicit disposal, not during finalization, and
            ' only if it was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents VariantGrid As System.Windows.Forms.DataGridView
    Friend WithEvents hp_l_system_v As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents SecondaryDiameterList As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents hp_e_rabatt_v As System.Windows.Forms.TextBox
    Friend WithEvents hp_a_wert_rabatt_v As System.Windows.Forms.Label
    Friend WithEvents hp_a_wert_listenpreis_v As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents hp_a_wert_endpreis_ohne_v As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ges_preis_ohne As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ang_save_anzeige As System.Windows.Forms.Label
    Friend WithEvents hp_6_b_kunden_db As System.Windows.Forms.Button
    Friend WithEvents KundendatenbankToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Artikel_nr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Beschreibung As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QuantityColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _unitPriceColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _totalPriceColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' With a startup folder of C:\App, this yields C:\App\Preise-rennelia.mdb, so the database
    ''' must sit beside the executable.
    ''' </summary>
    Dim dbpath As String = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "Preise-rennelia.mdb")
    ''' <summary>
    ''' The Jet 4.0 provider exists only for 32-bit processes, so the application must run as x86
    ''' for this connection to open.
    ''' </summary>
    Dim conn As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Jet OLEDB:Database Password=<DB_PASSWORD> ; Data Source=" & dbpath & ";")

    ''' <summary>
    ''' A VB array bound of 100 gives 101 elements, indices 0 to 100; all seven position arrays
    ''' share that size.
    ''' </summary>
    Dim m_Con_pos(100) As ControlPositionType           ' globale Definitionen *
    Dim m_Con_pos_0(100) As ControlPositionType
    Dim m_Con_pos_1(100) As ControlPositionType
    Dim m_Con_pos_2(100) As ControlPositionType
    Dim m_Con_pos_3(100) As ControlPositionType
    Dim m_Con_pos_4(100) As ControlPositionType
    Dim m_Con_pos_5(100) As ControlPositionType

    Dim form_geladen As String
    Dim alter_select_du_index, alter_select_sys_index As Integer
    Dim alter_select_du_index_v, alter_select_sys_index_v As Integer

    Dim gg_edit As String

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, since those fields stay
    ''' Nothing until it creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
End Namespace

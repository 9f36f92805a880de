' Declares the fields of the hp form, a Windows Forms form split across partial class files. The
' fields are the form's buttons, labels, text boxes, picture boxes, menu items, a tab control and
' data grid columns, plus plain private fields that other parts of the class can share. Being
' class-level, all of these live as long as the form instance, and no logic runs in this part.
Imports System.Data.OleDb 'noetig für verbindung zur access database

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class hp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds Nothing until some other part of the class assigns a container.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses in any part of the partial class receive this
    ''' control's events, and assigning a new object to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents hp_b_weiter_bauteile As System.Windows.Forms.Button
    Friend WithEvents AngebotSpeichernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hp_a_hinweis_wohneinheit As System.Windows.Forms.Label
    Friend WithEvents pic_lupe_teile As System.Windows.Forms.PictureBox
    Friend WithEvents bild_lupe_geraet As System.Windows.Forms.PictureBox
    Friend WithEvents bild_lupe_haus As System.Windows.Forms.PictureBox
    Friend WithEvents hp_a_zimmer_hinweis As System.Windows.Forms.Label
    Friend WithEvents hp_6_b_kunden_db_save As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents hp_l_systemauswahl As System.Windows.Forms.ComboBox
    Friend WithEvents hp_b_berechnen_75 As System.Windows.Forms.Button
    Friend WithEvents hp_b_berechnen_metall As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents tabi_teile As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents hp_b_neues_bauteil As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents hp_b_so_teile_ins_angebot As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents hp_e_so_anzahl As System.Windows.Forms.TextBox
    Friend WithEvents hp_e_so_preis As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents hp_e_so_text_5 As System.Windows.Forms.TextBox
    Friend WithEvents hp_e_so_text_4 As System.Windows.Forms.TextBox
    Friend WithEvents hp_e_so_text_3 As System.Windows.Forms.TextBox
    Friend WithEvents hp_e_so_text_2 As System.Windows.Forms.TextBox
    Friend WithEvents hp_e_so_text_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each DataGridView column is its own field, so code can reach a column directly instead of
    ''' looking it up by index or name.
    ''' </summary>
    Friend WithEvents gg_so As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hp_b_extra_teile As System.Windows.Forms.Button
    Friend WithEvents hp_menu_lv_erstellen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Artikel_nr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Beschreibung As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Anzahl As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ep As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bild_geheim As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hp_a_pos_nr_ausgabe As System.Windows.Forms.Label
    Friend WithEvents hp_a_pos_nr As System.Windows.Forms.Label
    Friend WithEvents hp_b_info_wohneinheiten As System.Windows.Forms.Button
    Friend WithEvents BenutzerkennzeichenÄndernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' In a Dim list with one As clause every name gets that type, so all four are Integer and
    ''' start at 0.
    ''' </summary>
    Dim bild_1_top, bild_1_left, bild_1_hoch, bild_1_breit As Integer
    ''' <summary>
    ''' Starts False, like bild_2_big and bild_3_big, until some code sets it.
    ''' </summary>
    Dim bild_1_big As Boolean

    Dim bild_2_top, bild_2_left, bild_2_hoch, bild_2_breit As Integer
    Dim bild_2_big As Boolean

    Dim bild_3_top, bild_3_left, bild_3_hoch, bild_3_breit As Integer
    Dim bild_3_big As Boolean

    ''' <summary>
    ''' Class-level Dim is Private, so only code inside hp reads this flag, which starts False.
    ''' </summary>
    Dim angebot_gespeichert As Boolean

    ''' <summary>
    ''' Both names are String and start as Nothing rather than an empty string, so code comparing
    ''' them must handle Nothing.
    ''' </summary>
    Dim form_geladen, form_laden As String

End Class

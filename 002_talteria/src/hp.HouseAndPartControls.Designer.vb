Partial Class hp
    Inherits System.Windows.Forms.Form

    Friend WithEvents hp_p_erd_noda As System.Windows.Forms.RadioButton
    Friend WithEvents hp_e_haus_qm As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gg As System.Windows.Forms.DataGridView

    Friend WithEvents hp_b_alle_bauteile As System.Windows.Forms.Button
    Friend WithEvents bildbox As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents hp_a_beschreibung_4 As System.Windows.Forms.TextBox
    Friend WithEvents hp_a_beschreibung_3 As System.Windows.Forms.TextBox
    Friend WithEvents hp_a_beschreibung_2 As System.Windows.Forms.TextBox
    Friend WithEvents hp_a_beschreibung_1 As System.Windows.Forms.TextBox
    Friend WithEvents hp_a_gesamtpreis_wert As System.Windows.Forms.Label
    Friend WithEvents hp_a_mwst_wert As System.Windows.Forms.Label
    Friend WithEvents hp_a_endpreis_wert As System.Windows.Forms.Label
    Friend WithEvents hp_a_rabatt_wert As System.Windows.Forms.Label
    Friend WithEvents hp_l_strich_1 As System.Windows.Forms.Label
    Friend WithEvents hp_l_strich_2 As System.Windows.Forms.Label
    Friend WithEvents hp_a_listenpreis_wert As System.Windows.Forms.Label
    Friend WithEvents hp_a_gesamtpreis As System.Windows.Forms.Label
    Friend WithEvents hp_a_mwst As System.Windows.Forms.Label
    Friend WithEvents hp_a_endpreis As System.Windows.Forms.Label
    Friend WithEvents hp_e_rabatt As System.Windows.Forms.TextBox
    Friend WithEvents hp_a_rabatt As System.Windows.Forms.Label
    Friend WithEvents hp_a_rabatt_abzug As System.Windows.Forms.Label
    Friend WithEvents hp_a_listenpreis As System.Windows.Forms.Label
    Friend WithEvents hp_a_zuschlag_wert As System.Windows.Forms.Label
    Friend WithEvents hp_a_zuschlag As System.Windows.Forms.Label

    Friend WithEvents hp_6_b_kunden_db_load As System.Windows.Forms.Button
    Friend WithEvents hp_6_wert_mail As System.Windows.Forms.TextBox
    Friend WithEvents hp_6_text_mail As System.Windows.Forms.Label
    Friend WithEvents hp_6_wert_handy As System.Windows.Forms.TextBox
    Friend WithEvents hp_6_text_handy As System.Windows.Forms.Label
    Friend WithEvents hp_6_wert_fax As System.Windows.Forms.TextBox
    Friend WithEvents hp_6_text_fax As System.Windows.Forms.Label
    Friend WithEvents hp_6_wert_tele As System.Windows.Forms.TextBox
    Friend WithEvents hp_6_text_tele As System.Windows.Forms.Label
    Friend WithEvents hp_6_wert_ort As System.Windows.Forms.TextBox
    Friend WithEvents hp_6_text_ort As System.Windows.Forms.Label
    Friend WithEvents hp_6_text_plz As System.Windows.Forms.Label
    Friend WithEvents hp_6_wert_plz As System.Windows.Forms.TextBox
    Friend WithEvents hp_6_wert_strasse As System.Windows.Forms.TextBox
    Friend WithEvents hp_6_text_strasse As System.Windows.Forms.Label
    Friend WithEvents hp_6_wert_name2 As System.Windows.Forms.TextBox
    Friend WithEvents hp_6_wert_name1 As System.Windows.Forms.TextBox
    Friend WithEvents hp_6_text_name As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents hp_6_e_anmerkungen_2 As System.Windows.Forms.TextBox
    Friend WithEvents hp_6_e_anmerkungen_1 As System.Windows.Forms.TextBox
    Friend WithEvents hp_6_a_anmerkungen As System.Windows.Forms.Label
    Friend WithEvents hp_6_wert_baui As System.Windows.Forms.TextBox
    Friend WithEvents hp_6_text_baui As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents hp_6_b_drucken As System.Windows.Forms.Button
    Friend WithEvents hp_6_wert_auftrags_nr As System.Windows.Forms.TextBox
    Friend WithEvents hp_a_auftragsnr As System.Windows.Forms.Label
End Class

Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.txtadresse_shop = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtcontact_Ecole = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtnomGeran_Ecole = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtnomEcole = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtrecherche_Shop = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtid_Ecole = New Guna.UI2.WinForms.Guna2TextBox()
        Me.T_First_User = New System.Windows.Forms.TabPage()
        Me.Guna2ImageButton26 = New Guna.UI2.WinForms.Guna2ImageButton()
        Me.Guna2GradientButton42 = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.CoCycle = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.txtIdEcole_User_conf = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtRechercehe_ecole_User_conf = New Guna.UI2.WinForms.Guna2TextBox()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.coProfil_User_config = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.coSexe_user_config = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Guna2GradientButton38 = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.dtgv_User_conf = New Guna.UI2.WinForms.Guna2DataGridView()
        Me.DataGridViewTextBoxColumn66 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn67 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn68 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn69 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ecole = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn70 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnValider_User_conf = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.Guna2Separator2 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Guna2Separator3 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.txtconfirmPW_user_conf = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtPw_user_conf = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtLogin_Config = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtContact_user_conf = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtNom_User_conf = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtPrenom_user_conf = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtIdUser_conf = New Guna.UI2.WinForms.Guna2TextBox()
        Me.photo_user_conf = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Guna2TextBox19 = New Guna.UI2.WinForms.Guna2TextBox()
        Me.T_Reab = New System.Windows.Forms.TabPage()
        Me.Guna2VScrollBar14 = New Guna.UI2.WinForms.Guna2VScrollBar()
        Me.dtgv_GH = New Guna.UI2.WinForms.Guna2DataGridView()
        Me.DataGridViewTextBoxColumn76 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn77 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn78 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn79 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Guna2Separator12 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Guna2GradientButton40 = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.Guna2GradientButton41 = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.txtabonnement_GH = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txttAjout_Ab = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtNbre_jour_GH = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtNbUtilisateur_GH = New Guna.UI2.WinForms.Guna2TextBox()
        Me.Guna2Separator11 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Guna2TextBox5 = New Guna.UI2.WinForms.Guna2TextBox()
        Me.Guna2ImageButton17 = New Guna.UI2.WinForms.Guna2ImageButton()
        Me.T_Reglage_beltarix = New System.Windows.Forms.TabPage()
        Me.Menu_Reglage_beltarix = New Guna.UI2.WinForms.Guna2TabControl()
        Me.T_Utilisateur_beltarix = New System.Windows.Forms.TabPage()
        Me.Guna2VScrollBar13 = New Guna.UI2.WinForms.Guna2VScrollBar()
        Me.dtgv_user_beltarix = New Guna.UI2.WinForms.Guna2DataGridView()
        Me.DataGridViewTextBoxColumn71 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn72 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn73 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn74 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn75 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnAjouter_fp_user_beltarix = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.Guna2GradientButton35 = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.Guna2ImageButton3 = New Guna.UI2.WinForms.Guna2ImageButton()
        Me.coprofil_user_beltarix = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.coSexe_user_beltarix = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Guna2GradientButton43 = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.photo_user_beltarix = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.btnValider_user_beltarix = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.Guna2Separator4 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Guna2Separator5 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.txtconfirPw_user_beltarix = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtpw_user_beltarix = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtlogin_user_beltarix = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtcontact_user_beltarix = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtNom_user_beltarix = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtprenon_user_beltarix = New Guna.UI2.WinForms.Guna2TextBox()
        Me.Guna2TextBox26 = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtId_user_beltarix = New Guna.UI2.WinForms.Guna2TextBox()
        Me.T_Acces_beltarix = New System.Windows.Forms.TabPage()
        Me.Lab_id_user_acces_beltarix = New System.Windows.Forms.Label()
        Me.Lab_Etat_user_beltarix = New System.Windows.Forms.Label()
        Me.Lab_idUt_beltarix = New System.Windows.Forms.Label()
        Me.Gb_reglage = New Guna.UI2.WinForms.Guna2GroupBox()
        Me.Check_Programme = New Guna.UI2.WinForms.Guna2CheckBox()
        Me.Check_Acces = New Guna.UI2.WinForms.Guna2CheckBox()
        Me.Check_Historique = New Guna.UI2.WinForms.Guna2CheckBox()
        Me.Check_Utilisateur = New Guna.UI2.WinForms.Guna2CheckBox()
        Me.Guna2GroupBox15 = New Guna.UI2.WinForms.Guna2GroupBox()
        Me.Check_Reab = New Guna.UI2.WinForms.Guna2CheckBox()
        Me.check_F_user = New Guna.UI2.WinForms.Guna2CheckBox()
        Me.check_Reglage = New Guna.UI2.WinForms.Guna2CheckBox()
        Me.check_Recensement = New Guna.UI2.WinForms.Guna2CheckBox()
        Me.BtnBloquer_user_beltarix = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.btnValider_Acces_beltarix = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.Guna2TextBox28 = New Guna.UI2.WinForms.Guna2TextBox()
        Me.Guna2ImageButton12 = New Guna.UI2.WinForms.Guna2ImageButton()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ImageList5 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label152 = New System.Windows.Forms.Label()
        Me.txtNom_user_p_beltarix = New Guna.UI2.WinForms.Guna2TextBox()
        Me.T_historique_beltarix = New System.Windows.Forms.TabPage()
        Me.Guna2VScrollBar15 = New Guna.UI2.WinForms.Guna2VScrollBar()
        Me.dtgv_users_beltarix = New Guna.UI2.WinForms.Guna2DataGridView()
        Me.DataGridViewTextBoxColumn80 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn81 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn82 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn83 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RB_Journaliers_User_Beltarix_treace = New System.Windows.Forms.RadioButton()
        Me.RB_Mensuel_U_beltarix_Trace = New System.Windows.Forms.RadioButton()
        Me.Date_trace_beltarix = New Guna.UI2.WinForms.Guna2DateTimePicker()
        Me.Guna2TextBox4 = New Guna.UI2.WinForms.Guna2TextBox()
        Me.Guna2Separator13 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Guna2ImageButton4 = New Guna.UI2.WinForms.Guna2ImageButton()
        Me.Guna2ImageButton15 = New Guna.UI2.WinForms.Guna2ImageButton()
        Me.T_Programmes_beltarix = New System.Windows.Forms.TabPage()
        Me.Guna2TabControl10 = New Guna.UI2.WinForms.Guna2TabControl()
        Me.TabPage30 = New System.Windows.Forms.TabPage()
        Me.Guna2GroupBox16 = New Guna.UI2.WinForms.Guna2GroupBox()
        Me.Guna2GradientButton52 = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.ListBox_Option_prog = New System.Windows.Forms.ListBox()
        Me.CoSection_progr = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.Guna2GradientButton53 = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.Guna2ImageButton22 = New Guna.UI2.WinForms.Guna2ImageButton()
        Me.txtDenom_Option_Program = New Guna.UI2.WinForms.Guna2TextBox()
        Me.BtnValider_option_prog = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.txtidoption_ = New System.Windows.Forms.Label()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.Guna2GroupBox17 = New Guna.UI2.WinForms.Guna2GroupBox()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.ListBox_Section_prog = New System.Windows.Forms.ListBox()
        Me.Guna2GradientButton55 = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.Guna2ImageButton23 = New Guna.UI2.WinForms.Guna2ImageButton()
        Me.txtdenom_section_program = New Guna.UI2.WinForms.Guna2TextBox()
        Me.btnValider_Section = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.txtidSection_ = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.TabPage31 = New System.Windows.Forms.TabPage()
        Me.Guna2ImageButton19 = New Guna.UI2.WinForms.Guna2ImageButton()
        Me.txtIdCours_prog = New System.Windows.Forms.Label()
        Me.txtCours_prog = New Guna.UI2.WinForms.Guna2TextBox()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Guna2ImageButton24 = New Guna.UI2.WinForms.Guna2ImageButton()
        Me.btnAjouter_cours_prog = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.ListBox_cours_prog = New System.Windows.Forms.ListBox()
        Me.btnSupprimer_cours_prog = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.Guna2GradientButton51 = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Guna2Elipse1 = New Guna.UI2.WinForms.Guna2Elipse(Me.components)
        Me.Guna2AnimateWindow1 = New Guna.UI2.WinForms.Guna2AnimateWindow(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Guna2GradientPanel3 = New Guna.UI2.WinForms.Guna2GradientPanel()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Guna2VScrollBar2 = New Guna.UI2.WinForms.Guna2VScrollBar()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SeConnecterEntantQuAdminSeniorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.syncTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerRefreshGrid = New System.Windows.Forms.Timer(Me.components)
        Me.Guna2ShadowForm1 = New Guna.UI2.WinForms.Guna2ShadowForm(Me.components)
        Me.Guna2Transition1 = New Guna.UI2.WinForms.Guna2Transition()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelchildreenForm.SuspendLayout()
        Me.Menu_.SuspendLayout()
        Me.T_Dashboard.SuspendLayout()
        Me.PalnelHom.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Guna2CustomGradientPanel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2CustomGradientPanel5.SuspendLayout()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2CustomGradientPanel2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2CustomGradientPanel4.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel_hom.SuspendLayout()
        Me.Guna2CustomGradientPanel6.SuspendLayout()
        CType(Me.Chart4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2Panel5.SuspendLayout()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2GradientPanel1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2CustomGradientPanel1.SuspendLayout()
        CType(Me.Photo_profil_user, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.T_Administration.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Menu_S.SuspendLayout()
        Me.T_Inscription.SuspendLayout()
        Me.Guna2GroupBox1.SuspendLayout()
        Me.Guna2Panel8.SuspendLayout()
        CType(Me.Pic_QR_E, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_identité_E_Ins.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.photo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_emprint.SuspendLayout()
        Me.T_Admission.SuspendLayout()
        Me.Guna2GroupBox2.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2Panel18.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Guna2Panel17.SuspendLayout()
        CType(Me.PhotoE_Ad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2GroupBox3.SuspendLayout()
        Me.T_Stat.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.T_Palmares.SuspendLayout()
        Me.Guna2TabControl2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.dtgv_P, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.dtgv_Ecole_p, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.T_Discipline.SuspendLayout()
        CType(Me.dtgv__disc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.T_Carte_E.SuspendLayout()
        Me.Guna2Panel16.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Guna2Panel1.SuspendLayout()
        Me.Guna2Panel3.SuspendLayout()
        Me.tableLayoutPanel1.SuspendLayout()
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.T_Finance.SuspendLayout()
        Me.Guna2Panel2.SuspendLayout()
        Me.Guna2TabControl1.SuspendLayout()
        Me.TabPage22.SuspendLayout()
        Me.Guna2Panel20.SuspendLayout()
        Me.Guna2Panel19.SuspendLayout()
        Me.Gb_paiement.SuspendLayout()
        Me.Guna2Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.dtgv_JRecu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2Panel6.SuspendLayout()
        Me.TabPage23.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.Guna2GroupBox13.SuspendLayout()
        Me.T_communication.SuspendLayout()
        CType(Me.dtgv_comm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel_txtmessage.SuspendLayout()
        Me.Guna2GroupBox9.SuspendLayout()
        Me.T_cotation.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Guna2TabControl3.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.Guna2GroupBox14.SuspendLayout()
        CType(Me.dtgv_cotation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2GroupBox4.SuspendLayout()
        Me.MenuStrip3.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.Guna2GroupBox20.SuspendLayout()
        CType(Me.dtgv_cote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2Panel12.SuspendLayout()
        Me.T_Deliberation.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Menu_Delib_Ind.SuspendLayout()
        Me.T_Delib.SuspendLayout()
        Me.Guna2GroupBox7.SuspendLayout()
        CType(Me.dtgv_delib, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgv_pourcent_delib, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip4.SuspendLayout()
        Me.T_List_proclamation.SuspendLayout()
        Me.Menu_Procl.SuspendLayout()
        Me.T_Deliberation_Sec.SuspendLayout()
        CType(Me.dtgv_procl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.T_Deliberation_Prim.SuspendLayout()
        CType(Me.dtgv_procl_primaire, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        Me.T_Bulletin_H.SuspendLayout()
        Me.T_Presence.SuspendLayout()
        Me.Guna2TabControl8.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.dgvPresence, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        CType(Me.dgvAlertes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.T_Parametres.SuspendLayout()
        Me.Guna2GradientPanel2.SuspendLayout()
        Me.tabcontole_.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        CType(Me.dtgv_User, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Photo_user, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage15.SuspendLayout()
        Me.Guna2Panel15.SuspendLayout()
        Me.GB_Admin.SuspendLayout()
        Me.Guna2GroupBox6.SuspendLayout()
        Me.TabPage16.SuspendLayout()
        Me.Guna2GroupBox21.SuspendLayout()
        CType(Me.dtgv_trace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2Panel14.SuspendLayout()
        Me.TabPage17.SuspendLayout()
        Me.Guna2TabControl4.SuspendLayout()
        Me.TabPage18.SuspendLayout()
        Me.TabPage19.SuspendLayout()
        Me.TabPage20.SuspendLayout()
        Me.Guna2GroupBox8.SuspendLayout()
        Me.Guna2GroupBox5.SuspendLayout()
        Me.TabPage21.SuspendLayout()
        Me.Guna2Panel13.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Guna2GroupBox18.SuspendLayout()
        CType(Me.Photo_E_Reor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2GroupBox19.SuspendLayout()
        Me.T_agent.SuspendLayout()
        Me.Panel_fp_agent.SuspendLayout()
        CType(Me.pbPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.T_Carte_agent.SuspendLayout()
        Me.Guna2Panel11.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Guna2Panel9.SuspendLayout()
        Me.Guna2Panel10.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.Photo_agent_C, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.InfoEcole_panel.SuspendLayout()
        Me.Guna2GroupBox23.SuspendLayout()
        CType(Me.PCouverture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2GroupBox22.SuspendLayout()
        CType(Me.PLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.T_Rapport.SuspendLayout()
        Me.Guna2Panel4.SuspendLayout()
        Me.Guna2TabControl6.SuspendLayout()
        Me.TabPage26.SuspendLayout()
        Me.Guna2GroupBox10.SuspendLayout()
        Me.GB_Raison_.SuspendLayout()
        Me.GB_Choix_Caisse.SuspendLayout()
        Me.TabPage27.SuspendLayout()
        Me.Guna2GroupBox11.SuspendLayout()
        Me.GB_Specifier_Caisse.SuspendLayout()
        Me.Guna2GroupBox12.SuspendLayout()
        Me.T_Configuration.SuspendLayout()
        Me.Menu_Config_beltarix.SuspendLayout()
        Me.T_Recensement.SuspendLayout()
        CType(Me.dtgv_Ecole_, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.T_First_User.SuspendLayout()
        CType(Me.dtgv_User_conf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.photo_user_conf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.T_Reab.SuspendLayout()
        CType(Me.dtgv_GH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.T_Reglage_beltarix.SuspendLayout()
        Me.Menu_Reglage_beltarix.SuspendLayout()
        Me.T_Utilisateur_beltarix.SuspendLayout()
        CType(Me.dtgv_user_beltarix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.photo_user_beltarix, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.T_Acces_beltarix.SuspendLayout()
        Me.Gb_reglage.SuspendLayout()
        Me.Guna2GroupBox15.SuspendLayout()
        Me.T_historique_beltarix.SuspendLayout()
        CType(Me.dtgv_users_beltarix, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.T_Programmes_beltarix.SuspendLayout()
        Me.Guna2TabControl10.SuspendLayout()
        Me.TabPage30.SuspendLayout()
        Me.Guna2GroupBox16.SuspendLayout()
        Me.Guna2GroupBox17.SuspendLayout()
        Me.TabPage31.SuspendLayout()
        Me.Guna2GradientPanel3.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.lab_nom_ecole_front)
        Me.Panel2.Controls.Add(Me.BtnSync_manager)
        Me.Panel2.Controls.Add(Me.Guna2ImageButton11)
        Me.Panel2.Controls.Add(Me.Lab_IdAdmission)
        Me.Panel2.Controls.Add(Me.Lab_Idpromotion)
        Me.Panel2.Controls.Add(Me.Lab_IdEleve)
        Me.Panel2.Controls.Add(Me.Label185)
        Me.Panel2.Controls.Add(Me.Lab_Cycle)
        Me.Panel2.Controls.Add(Me.Lab_idUtilisateur_beltarix)
        Me.Panel2.Controls.Add(Me.Lab_idUtilisateur)
        Me.Panel2.Controls.Add(Me.Lab_annee_scolaire)
        Me.Panel2.Controls.Add(Me.lab_IdEcole)
        Me.Panel2.Controls.Add(Me.btnmax)
        Me.Panel2.Controls.Add(Me.Guna2Button1)
        Me.Panel2.Controls.Add(Me.BtnCloseForm)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Guna2Transition1.SetDecoration(Me.Panel2, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Panel2.Location = New System.Drawing.Point(14, 5)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1509, 64)
        Me.Panel2.TabIndex = 5
        '
        'lab_nom_ecole_front
        '
        Me.lab_nom_ecole_front.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_nom_ecole_front.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.lab_nom_ecole_front, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.lab_nom_ecole_front.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lab_nom_ecole_front.ForeColor = System.Drawing.Color.LightGray
        Me.lab_nom_ecole_front.Location = New System.Drawing.Point(463, 13)
        Me.lab_nom_ecole_front.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lab_nom_ecole_front.Name = "lab_nom_ecole_front"
        Me.lab_nom_ecole_front.Size = New System.Drawing.Size(638, 23)
        Me.lab_nom_ecole_front.TabIndex = 183
        Me.lab_nom_ecole_front.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnSync_manager
        '
        Me.BtnSync_manager.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSync_manager.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2Transition1.SetDecoration(Me.BtnSync_manager, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.BtnSync_manager.HoverState.ImageSize = New System.Drawing.Size(30, 30)
        Me.BtnSync_manager.Image = Global.RENNEREX.My.Resources.Resources.sync
        Me.BtnSync_manager.ImageOffset = New System.Drawing.Point(0, 0)
        Me.BtnSync_manager.ImageRotate = 0!
        Me.BtnSync_manager.ImageSize = New System.Drawing.Size(20, 20)
        Me.BtnSync_manager.Location = New System.Drawing.Point(1321, 1)
        Me.BtnSync_manager.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnSync_manager.Name = "BtnSync_manager"
        Me.BtnSync_manager.PressedState.ImageSize = New System.Drawing.Size(30, 30)
        Me.BtnSync_manager.Size = New System.Drawing.Size(62, 44)
        Me.BtnSync_manager.TabIndex = 115
        '
        'Guna2ImageButton11
        '
        Me.Guna2ImageButton11.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2Transition1.SetDecoration(Me.Guna2ImageButton11, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2ImageButton11.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton11.Image = Global.RENNEREX.My.Resources.Resources.menu_burger
        Me.Guna2ImageButton11.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton11.ImageRotate = 0!
        Me.Guna2ImageButton11.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton11.Location = New System.Drawing.Point(0, 5)
        Me.Guna2ImageButton11.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton11.Name = "Guna2ImageButton11"
        Me.Guna2ImageButton11.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton11.Size = New System.Drawing.Size(50, 38)
        Me.Guna2ImageButton11.TabIndex = 114
        '
        'Lab_IdAdmission
        '
        Me.Lab_IdAdmission.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Lab_IdAdmission.AutoSize = True
        Me.Lab_IdAdmission.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Lab_IdAdmission, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Lab_IdAdmission.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_IdAdmission.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Lab_IdAdmission.Location = New System.Drawing.Point(425, 4)
        Me.Lab_IdAdmission.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_IdAdmission.Name = "Lab_IdAdmission"
        Me.Lab_IdAdmission.Size = New System.Drawing.Size(130, 20)
        Me.Lab_IdAdmission.TabIndex = 43
        Me.Lab_IdAdmission.Text = "Lab_IdAdmission"
        Me.Lab_IdAdmission.Visible = False
        '
        'Lab_Idpromotion
        '
        Me.Lab_Idpromotion.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Lab_Idpromotion.AutoSize = True
        Me.Lab_Idpromotion.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Lab_Idpromotion, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Lab_Idpromotion.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Idpromotion.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Lab_Idpromotion.Location = New System.Drawing.Point(919, 25)
        Me.Lab_Idpromotion.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_Idpromotion.Name = "Lab_Idpromotion"
        Me.Lab_Idpromotion.Size = New System.Drawing.Size(134, 20)
        Me.Lab_Idpromotion.TabIndex = 43
        Me.Lab_Idpromotion.Text = "Lab_Idpromotion"
        Me.Lab_Idpromotion.Visible = False
        '
        'Lab_IdEleve
        '
        Me.Lab_IdEleve.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Lab_IdEleve.AutoSize = True
        Me.Lab_IdEleve.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Lab_IdEleve, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Lab_IdEleve.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_IdEleve.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Lab_IdEleve.Location = New System.Drawing.Point(804, 25)
        Me.Lab_IdEleve.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_IdEleve.Name = "Lab_IdEleve"
        Me.Lab_IdEleve.Size = New System.Drawing.Size(100, 20)
        Me.Lab_IdEleve.TabIndex = 43
        Me.Lab_IdEleve.Text = "Lab_IdEleve"
        Me.Lab_IdEleve.Visible = False
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label185, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label185.Font = New System.Drawing.Font("Century Gothic", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label185.ForeColor = System.Drawing.Color.LightGray
        Me.Label185.Location = New System.Drawing.Point(281, 7)
        Me.Label185.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(31, 32)
        Me.Label185.TabIndex = 43
        Me.Label185.Text = "|"
        '
        'Lab_Cycle
        '
        Me.Lab_Cycle.AutoSize = True
        Me.Lab_Cycle.BackColor = System.Drawing.Color.Chocolate
        Me.Guna2Transition1.SetDecoration(Me.Lab_Cycle, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Lab_Cycle.Font = New System.Drawing.Font("Century Gothic", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Cycle.ForeColor = System.Drawing.Color.LightGray
        Me.Lab_Cycle.Location = New System.Drawing.Point(320, 12)
        Me.Lab_Cycle.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_Cycle.Name = "Lab_Cycle"
        Me.Lab_Cycle.Size = New System.Drawing.Size(0, 28)
        Me.Lab_Cycle.TabIndex = 43
        '
        'Lab_idUtilisateur_beltarix
        '
        Me.Lab_idUtilisateur_beltarix.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Lab_idUtilisateur_beltarix.AutoSize = True
        Me.Lab_idUtilisateur_beltarix.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Lab_idUtilisateur_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Lab_idUtilisateur_beltarix.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_idUtilisateur_beltarix.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Lab_idUtilisateur_beltarix.Location = New System.Drawing.Point(648, 2)
        Me.Lab_idUtilisateur_beltarix.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_idUtilisateur_beltarix.Name = "Lab_idUtilisateur_beltarix"
        Me.Lab_idUtilisateur_beltarix.Size = New System.Drawing.Size(166, 20)
        Me.Lab_idUtilisateur_beltarix.TabIndex = 42
        Me.Lab_idUtilisateur_beltarix.Text = "Lab_idUtilisateur_beltarix"
        Me.Lab_idUtilisateur_beltarix.Visible = False
        '
        'Lab_idUtilisateur
        '
        Me.Lab_idUtilisateur.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Lab_idUtilisateur.AutoSize = True
        Me.Lab_idUtilisateur.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Lab_idUtilisateur, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Lab_idUtilisateur.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_idUtilisateur.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Lab_idUtilisateur.Location = New System.Drawing.Point(301, 2)
        Me.Lab_idUtilisateur.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_idUtilisateur.Name = "Lab_idUtilisateur"
        Me.Lab_idUtilisateur.Size = New System.Drawing.Size(127, 20)
        Me.Lab_idUtilisateur.TabIndex = 42
        Me.Lab_idUtilisateur.Text = "Lab_idUtilisateur"
        Me.Lab_idUtilisateur.Visible = False
        '
        'Lab_annee_scolaire
        '
        Me.Lab_annee_scolaire.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Lab_annee_scolaire.AutoSize = True
        Me.Lab_annee_scolaire.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Lab_annee_scolaire, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Lab_annee_scolaire.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_annee_scolaire.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Lab_annee_scolaire.Location = New System.Drawing.Point(1184, 23)
        Me.Lab_annee_scolaire.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_annee_scolaire.Name = "Lab_annee_scolaire"
        Me.Lab_annee_scolaire.Size = New System.Drawing.Size(157, 20)
        Me.Lab_annee_scolaire.TabIndex = 42
        Me.Lab_annee_scolaire.Text = "Lab_annee_scolaire"
        Me.Lab_annee_scolaire.Visible = False
        '
        'lab_IdEcole
        '
        Me.lab_IdEcole.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lab_IdEcole.AutoSize = True
        Me.lab_IdEcole.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.lab_IdEcole, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.lab_IdEcole.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lab_IdEcole.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.lab_IdEcole.Location = New System.Drawing.Point(369, 21)
        Me.lab_IdEcole.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lab_IdEcole.Name = "lab_IdEcole"
        Me.lab_IdEcole.Size = New System.Drawing.Size(52, 20)
        Me.lab_IdEcole.TabIndex = 42
        Me.lab_IdEcole.Text = "#0032"
        Me.lab_IdEcole.Visible = False
        '
        'btnmax
        '
        Me.btnmax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnmax.BackColor = System.Drawing.Color.Transparent
        Me.btnmax.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Guna2Transition1.SetDecoration(Me.btnmax, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.btnmax.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnmax.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnmax.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnmax.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnmax.FillColor = System.Drawing.Color.Transparent
        Me.btnmax.Font = New System.Drawing.Font("Segoe UI", 6.0!, System.Drawing.FontStyle.Bold)
        Me.btnmax.ForeColor = System.Drawing.Color.Gainsboro
        Me.btnmax.Image = Global.RENNEREX.My.Resources.Resources.G1
        Me.btnmax.ImageSize = New System.Drawing.Size(18, 18)
        Me.btnmax.Location = New System.Drawing.Point(1432, 8)
        Me.btnmax.Margin = New System.Windows.Forms.Padding(2)
        Me.btnmax.Name = "btnmax"
        Me.btnmax.Size = New System.Drawing.Size(28, 30)
        Me.btnmax.TabIndex = 16
        '
        'Guna2Button1
        '
        Me.Guna2Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Button1.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Guna2Transition1.SetDecoration(Me.Guna2Button1, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2Button1.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2Button1.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2Button1.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2Button1.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2Button1.FillColor = System.Drawing.Color.Transparent
        Me.Guna2Button1.Font = New System.Drawing.Font("Segoe UI", 6.0!, System.Drawing.FontStyle.Bold)
        Me.Guna2Button1.ForeColor = System.Drawing.Color.Gainsboro
        Me.Guna2Button1.Image = Global.RENNEREX.My.Resources.Resources.R1
        Me.Guna2Button1.ImageOffset = New System.Drawing.Point(0, 3)
        Me.Guna2Button1.ImageSize = New System.Drawing.Size(18, 18)
        Me.Guna2Button1.Location = New System.Drawing.Point(1389, 8)
        Me.Guna2Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Button1.Name = "Guna2Button1"
        Me.Guna2Button1.Size = New System.Drawing.Size(28, 30)
        Me.Guna2Button1.TabIndex = 15
        '
        'BtnCloseForm
        '
        Me.BtnCloseForm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCloseForm.BackColor = System.Drawing.Color.Transparent
        Me.BtnCloseForm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Guna2Transition1.SetDecoration(Me.BtnCloseForm, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.BtnCloseForm.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCloseForm.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnCloseForm.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnCloseForm.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnCloseForm.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnCloseForm.FillColor = System.Drawing.Color.Transparent
        Me.BtnCloseForm.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnCloseForm.ForeColor = System.Drawing.Color.White
        Me.BtnCloseForm.Image = Global.RENNEREX.My.Resources.Resources.F1
        Me.BtnCloseForm.ImageSize = New System.Drawing.Size(23, 23)
        Me.BtnCloseForm.Location = New System.Drawing.Point(1475, 8)
        Me.BtnCloseForm.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnCloseForm.Name = "BtnCloseForm"
        Me.BtnCloseForm.Size = New System.Drawing.Size(24, 25)
        Me.BtnCloseForm.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label8, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Chocolate
        Me.Label8.Location = New System.Drawing.Point(115, 7)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(174, 36)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "SCOLARIS"
        '
        'PictureBox2
        '
        Me.Guna2Transition1.SetDecoration(Me.PictureBox2, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.PictureBox2.Image = Global.RENNEREX.My.Resources.Resources.graduating_student
        Me.PictureBox2.Location = New System.Drawing.Point(61, 5)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(62, 35)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 5
        Me.PictureBox2.TabStop = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "homepage.png")
        Me.ImageList1.Images.SetKeyName(1, "parametres (1).png")
        Me.ImageList1.Images.SetKeyName(2, "curseurs.png")
        Me.ImageList1.Images.SetKeyName(3, "parametres.png")
        Me.ImageList1.Images.SetKeyName(4, "rapport-dactivite.png")
        Me.ImageList1.Images.SetKeyName(5, "banque-en-nuage.png")
        Me.ImageList1.Images.SetKeyName(6, "croissance.png")
        Me.ImageList1.Images.SetKeyName(7, "une-entente.png")
        Me.ImageList1.Images.SetKeyName(8, "settings (1).png")
        Me.ImageList1.Images.SetKeyName(9, "administration.png")
        Me.ImageList1.Images.SetKeyName(10, "briefcase.png")
        Me.ImageList1.Images.SetKeyName(11, "loudspeaker.png")
        Me.ImageList1.Images.SetKeyName(12, "chat.png")
        Me.ImageList1.Images.SetKeyName(13, "curriculum.png")
        Me.ImageList1.Images.SetKeyName(14, "online-course.png")
        Me.ImageList1.Images.SetKeyName(15, "loudness.png")
        Me.ImageList1.Images.SetKeyName(16, "presse-papiers.png")
        Me.ImageList1.Images.SetKeyName(17, "home (1).png")
        Me.ImageList1.Images.SetKeyName(18, "payment.gif")
        Me.ImageList1.Images.SetKeyName(19, "unlocked.png")
        Me.ImageList1.Images.SetKeyName(20, "gears.png")
        Me.ImageList1.Images.SetKeyName(21, "money-bag.png")
        '
        'PanelchildreenForm
        '
        Me.PanelchildreenForm.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelchildreenForm.Controls.Add(Me.Guna2ProgressBar1)
        Me.PanelchildreenForm.Controls.Add(Me.Lab_nom_user_beltarix)
        Me.PanelchildreenForm.Controls.Add(Me.CheckBox8)
        Me.PanelchildreenForm.Controls.Add(Me.LinkLabel1)
        Me.PanelchildreenForm.Controls.Add(Me.Menu_)
        Me.Guna2Transition1.SetDecoration(Me.PanelchildreenForm, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.PanelchildreenForm.Location = New System.Drawing.Point(-4, 65)
        Me.PanelchildreenForm.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelchildreenForm.Name = "PanelchildreenForm"
        Me.PanelchildreenForm.Size = New System.Drawing.Size(1524, 843)
        Me.PanelchildreenForm.TabIndex = 6
        Me.PanelchildreenForm.Tag = " "
        '
        'Guna2ProgressBar1
        '
        Me.Guna2ProgressBar1.BackColor = System.Drawing.Color.Transparent
        Me.Guna2ProgressBar1.BorderColor = System.Drawing.Color.Transparent
        Me.Guna2ProgressBar1.BorderThickness = 1
        Me.Guna2Transition1.SetDecoration(Me.Guna2ProgressBar1, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2ProgressBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Guna2ProgressBar1.FillColor = System.Drawing.Color.Transparent
        Me.Guna2ProgressBar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Guna2ProgressBar1.ForeColor = System.Drawing.Color.Gray
        Me.Guna2ProgressBar1.Location = New System.Drawing.Point(0, 0)
        Me.Guna2ProgressBar1.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ProgressBar1.Name = "Guna2ProgressBar1"
        Me.Guna2ProgressBar1.ProgressColor = System.Drawing.Color.MediumTurquoise
        Me.Guna2ProgressBar1.ProgressColor2 = System.Drawing.Color.Green
        Me.Guna2ProgressBar1.Size = New System.Drawing.Size(1524, 8)
        Me.Guna2ProgressBar1.TabIndex = 139
        Me.Guna2ProgressBar1.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        Me.Guna2ProgressBar1.UseTransparentBackground = True
        '
        'Lab_nom_user_beltarix
        '
        Me.Lab_nom_user_beltarix.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Transition1.SetDecoration(Me.Lab_nom_user_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Lab_nom_user_beltarix.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_nom_user_beltarix.ForeColor = System.Drawing.Color.Black
        Me.Lab_nom_user_beltarix.Location = New System.Drawing.Point(822, 5)
        Me.Lab_nom_user_beltarix.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_nom_user_beltarix.Name = "Lab_nom_user_beltarix"
        Me.Lab_nom_user_beltarix.Size = New System.Drawing.Size(554, 40)
        Me.Lab_nom_user_beltarix.TabIndex = 138
        Me.Lab_nom_user_beltarix.Text = "Ixtano Rentavik"
        Me.Lab_nom_user_beltarix.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lab_nom_user_beltarix.Visible = False
        '
        'CheckBox8
        '
        Me.CheckBox8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CheckBox8.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.CheckBox8, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.CheckBox8.ForeColor = System.Drawing.Color.Black
        Me.CheckBox8.Location = New System.Drawing.Point(586, 14)
        Me.CheckBox8.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(100, 21)
        Me.CheckBox8.TabIndex = 137
        Me.CheckBox8.Text = "CheckBox1"
        Me.CheckBox8.UseVisualStyleBackColor = True
        Me.CheckBox8.Visible = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel1.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.LinkLabel1, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.DodgerBlue
        Me.LinkLabel1.Location = New System.Drawing.Point(1391, 14)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(105, 20)
        Me.LinkLabel1.TabIndex = 136
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Déconnecter"
        Me.LinkLabel1.Visible = False
        '
        'Menu_
        '
        Me.Menu_.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.Menu_.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Menu_.Controls.Add(Me.T_Dashboard)
        Me.Menu_.Controls.Add(Me.T_Administration)
        Me.Menu_.Controls.Add(Me.T_Finance)
        Me.Menu_.Controls.Add(Me.T_communication)
        Me.Menu_.Controls.Add(Me.T_cotation)
        Me.Menu_.Controls.Add(Me.T_Deliberation)
        Me.Menu_.Controls.Add(Me.T_Presence)
        Me.Menu_.Controls.Add(Me.T_Parametres)
        Me.Menu_.Controls.Add(Me.T_Rapport)
        Me.Menu_.Controls.Add(Me.T_Configuration)
        Me.Guna2Transition1.SetDecoration(Me.Menu_, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Menu_.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_.ImageList = Me.ImageList1
        Me.Menu_.ItemSize = New System.Drawing.Size(250, 50)
        Me.Menu_.Location = New System.Drawing.Point(4, 42)
        Me.Menu_.Margin = New System.Windows.Forms.Padding(2)
        Me.Menu_.Name = "Menu_"
        Me.Menu_.SelectedIndex = 0
        Me.Menu_.Size = New System.Drawing.Size(1522, 797)
        Me.Menu_.TabButtonHoverState.BorderColor = System.Drawing.Color.Empty
        Me.Menu_.TabButtonHoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.Menu_.TabButtonHoverState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Menu_.TabButtonHoverState.ForeColor = System.Drawing.Color.White
        Me.Menu_.TabButtonHoverState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Menu_.TabButtonIdleState.BorderColor = System.Drawing.Color.Empty
        Me.Menu_.TabButtonIdleState.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Menu_.TabButtonIdleState.Font = New System.Drawing.Font("Segoe UI Semibold", 11.0!)
        Me.Menu_.TabButtonIdleState.ForeColor = System.Drawing.Color.White
        Me.Menu_.TabButtonIdleState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Menu_.TabButtonImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Menu_.TabButtonImageOffset = New System.Drawing.Point(8, 0)
        Me.Menu_.TabButtonSelectedState.BorderColor = System.Drawing.Color.Empty
        Me.Menu_.TabButtonSelectedState.FillColor = System.Drawing.Color.SteelBlue
        Me.Menu_.TabButtonSelectedState.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!)
        Me.Menu_.TabButtonSelectedState.ForeColor = System.Drawing.Color.Black
        Me.Menu_.TabButtonSelectedState.InnerColor = System.Drawing.Color.Chocolate
        Me.Menu_.TabButtonSize = New System.Drawing.Size(250, 50)
        Me.Menu_.TabButtonTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Menu_.TabButtonTextOffset = New System.Drawing.Point(16, 0)
        Me.Menu_.TabIndex = 7
        Me.Menu_.TabMenuBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
    End Sub

End Class

Partial Public Class Form_main
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Node1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1")
        Dim Node2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("2")
        Dim Node3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("3")
        Dim Node4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("4")
        Dim Node5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("5")
        Dim Node6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("6")
        Dim Node7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("7")
        Dim Node8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("8")
        Dim Node9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Пользователи", New System.Windows.Forms.TreeNode() {Node1, Node2, Node3, Node4, Node5, Node6, Node7, Node8})
        Dim Node10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1")
        Dim Node11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("2")
        Dim Node12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("3")
        Dim Node13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("4")
        Dim Node14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("5")
        Dim Node15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("6")
        Dim Node16 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("7")
        Dim Node17 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("8")
        Dim Node18 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Тампер")
        Dim Node19 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Питание")
        Dim Node20 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Проводные зоны", New System.Windows.Forms.TreeNode() {Node10, Node11, Node12, Node13, Node14, Node15, Node16, Node17, Node18, Node19})
        Dim Node21 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1")
        Dim Node22 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("2")
        Dim Node23 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("3")
        Dim Node24 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("4")
        Dim Node25 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("5")
        Dim Node26 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("6")
        Dim Node27 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("7")
        Dim Node28 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("8")
        Dim Node29 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("9")
        Dim Node30 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("10")
        Dim Node31 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("11")
        Dim Node32 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("12")
        Dim Node33 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("13")
        Dim Node34 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("14")
        Dim Node35 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("15")
        Dim Node36 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("16")
        Dim Node37 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Беспроводные датчики", New System.Windows.Forms.TreeNode() {Node21, Node22, Node23, Node24, Node25, Node26, Node27, Node28, Node29, Node30, Node31, Node32, Node33, Node34, Node35, Node36})
        Dim Node38 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1")
        Dim Node39 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("2")
        Dim Node40 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("3")
        Dim Node41 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("4")
        Dim Node42 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("5")
        Dim Node43 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("6")
        Dim Node44 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("7")
        Dim Node45 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("8")
        Dim Node46 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Датчики температуры DS1820", New System.Windows.Forms.TreeNode() {Node38, Node39, Node40, Node41, Node42, Node43, Node44, Node45})
        Dim Node47 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1")
        Dim Node48 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("2")
        Dim Node49 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("3")
        Dim Node50 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("4")
        Dim Node51 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("5")
        Dim Node52 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("6")
        Dim Node53 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("7")
        Dim Node54 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("8")
        Dim Node55 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("9")
        Dim Node56 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("10")
        Dim Node57 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("11")
        Dim Node58 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("12")
        Dim Node59 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Ключи IButton/Touch-Memory", New System.Windows.Forms.TreeNode() {Node47, Node48, Node49, Node50, Node51, Node52, Node53, Node54, Node55, Node56, Node57, Node58})
        Dim Node60 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1")
        Dim Node61 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("2")
        Dim Node62 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("3")
        Dim Node63 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("4")
        Dim Node64 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("5")
        Dim Node65 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("6")
        Dim Node66 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("7")
        Dim Node67 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("8")
        Dim Node68 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Выходы", New System.Windows.Forms.TreeNode() {Node60, Node61, Node62, Node63, Node64, Node65, Node66, Node67})
        Dim Node69 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("GPRS")
        Dim Node70 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Общие")
        Me.ComboBox_port = New System.Windows.Forms.ComboBox()
        Me.Button_open_port = New System.Windows.Forms.Button()
        Me.TabControl_main = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button_default = New System.Windows.Forms.Button()
        Me.Button_save_file = New System.Windows.Forms.Button()
        Me.Button_open_file = New System.Windows.Forms.Button()
        Me.Button_download = New System.Windows.Forms.Button()
        Me.Button_upload = New System.Windows.Forms.Button()
        Me.TreeView_Config = New System.Windows.Forms.TreeView()
        Me.TabControl_config = New System.Windows.Forms.TabControl()
        Me.TabPage_input = New System.Windows.Forms.TabPage()
        Me.CheckBox_kz_obriv_24h = New System.Windows.Forms.CheckBox()
        Me.Label_vxod_mode = New System.Windows.Forms.Label()
        Me.ComboBox_vxod_mode = New System.Windows.Forms.ComboBox()
        Me.ComboBox_vxod_type = New System.Windows.Forms.ComboBox()
        Me.Label_vxod_type = New System.Windows.Forms.Label()
        Me.CheckBox_vxod_obriv = New System.Windows.Forms.CheckBox()
        Me.CheckBox_vxod_KZ = New System.Windows.Forms.CheckBox()
        Me.TextBox_external_bbp = New System.Windows.Forms.TextBox()
        Me.Label_external_bbp = New System.Windows.Forms.Label()
        Me.CheckBox_ring_vxod = New System.Windows.Forms.CheckBox()
        Me.CheckBox_sms_vxod = New System.Windows.Forms.CheckBox()
        Me.CheckBox_vxod_norma_event = New System.Windows.Forms.CheckBox()
        Me.Label_invert = New System.Windows.Forms.Label()
        Me.ComboBox_invert = New System.Windows.Forms.ComboBox()
        Me.TextBox_filtr_AKB_len = New System.Windows.Forms.TextBox()
        Me.Label_filtr_AKB_len = New System.Windows.Forms.Label()
        Me.TextBox_vxod_timeout = New System.Windows.Forms.TextBox()
        Me.Label_vxod_timeout = New System.Windows.Forms.Label()
        Me.TextBox_filtr_len = New System.Windows.Forms.TextBox()
        Me.Label_filtr_len = New System.Windows.Forms.Label()
        Me.TextBox_vxod_low = New System.Windows.Forms.TextBox()
        Me.Label_vxod_low = New System.Windows.Forms.Label()
        Me.TextBox_vxod_no = New System.Windows.Forms.TextBox()
        Me.TextBox_vxod_ok = New System.Windows.Forms.TextBox()
        Me.Label_vxod_no = New System.Windows.Forms.Label()
        Me.Label_vxod_ok = New System.Windows.Forms.Label()
        Me.Label_vxod_delay = New System.Windows.Forms.Label()
        Me.ComboBox_vxod_delay = New System.Windows.Forms.ComboBox()
        Me.CheckBox_vxod_24h = New System.Windows.Forms.CheckBox()
        Me.CheckBox_vxod_silent = New System.Windows.Forms.CheckBox()
        Me.CheckBox_vxod_gr8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_vxod_gr7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_vxod_gr6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_vxod_gr5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_vxod_gr4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_vxod_gr3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_vxod_gr2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_vxod_gr1 = New System.Windows.Forms.CheckBox()
        Me.Label_vxod_gr = New System.Windows.Forms.Label()
        Me.Label_input = New System.Windows.Forms.Label()
        Me.TabPage_owner = New System.Windows.Forms.TabPage()
        Me.CheckBox_owner_sms_fraud = New System.Windows.Forms.CheckBox()
        Me.CheckBox_owner_timeout = New System.Windows.Forms.CheckBox()
        Me.ComboBox_owner_ring_mode = New System.Windows.Forms.ComboBox()
        Me.CheckBox_owner_arm_callback = New System.Windows.Forms.CheckBox()
        Me.CheckBox_owner_sms_jumming = New System.Windows.Forms.CheckBox()
        Me.CheckBox_dtmf_owner_denied = New System.Windows.Forms.CheckBox()
        Me.CheckBox_sms_owner_denied = New System.Windows.Forms.CheckBox()
        Me.CheckBox_owner_sms_disarm = New System.Windows.Forms.CheckBox()
        Me.CheckBox_owner_sms_arm = New System.Windows.Forms.CheckBox()
        Me.CheckBox_owner_ring = New System.Windows.Forms.CheckBox()
        Me.CheckBox_owner_sms = New System.Windows.Forms.CheckBox()
        Me.CheckBox_owner_gr8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_owner_gr7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_owner_gr6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_owner_gr5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_owner_gr4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_owner_gr3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_owner_gr2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_owner_gr1 = New System.Windows.Forms.CheckBox()
        Me.Label_owner_gr = New System.Windows.Forms.Label()
        Me.TextBox_phone = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label_owner = New System.Windows.Forms.Label()
        Me.TabPage_output = New System.Windows.Forms.TabPage()
        Me.Label_tx_code = New System.Windows.Forms.Label()
        Me.TextBox_tx_code = New System.Windows.Forms.TextBox()
        Me.Label_wired_vxod = New System.Windows.Forms.Label()
        Me.CheckBox_invert_output = New System.Windows.Forms.CheckBox()
        Me.Label_check_group = New System.Windows.Forms.Label()
        Me.Label_output_group_armed = New System.Windows.Forms.Label()
        Me.CheckBox_output_gr8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_output_gr7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_output_gr6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_output_gr5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_output_gr4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_output_gr3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_output_gr2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_output_gr1 = New System.Windows.Forms.CheckBox()
        Me.Label_output_group_trevoga = New System.Windows.Forms.Label()
        Me.TextBox_output_len = New System.Windows.Forms.TextBox()
        Me.Label_output_len = New System.Windows.Forms.Label()
        Me.CheckBox_output_state = New System.Windows.Forms.CheckBox()
        Me.Label_output_state = New System.Windows.Forms.Label()
        Me.Label_output_function = New System.Windows.Forms.Label()
        Me.ComboBox_out_function = New System.Windows.Forms.ComboBox()
        Me.Label_output = New System.Windows.Forms.Label()
        Me.TabPage_IButton = New System.Windows.Forms.TabPage()
        Me.CheckBox_IButton_gr8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_IButton_gr7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_IButton_gr6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_IButton_gr5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_IButton_gr4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_IButton_gr3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_IButton_gr2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_IButton_gr1 = New System.Windows.Forms.CheckBox()
        Me.Label_IButton_gr = New System.Windows.Forms.Label()
        Me.TextBox_IButton_code = New System.Windows.Forms.TextBox()
        Me.Label_IButton_code = New System.Windows.Forms.Label()
        Me.Label_IButton = New System.Windows.Forms.Label()
        Me.TabPage_radio = New System.Windows.Forms.TabPage()
        Me.CheckBox_brelok_home_gr8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_brelok_home_gr7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_brelok_home_gr6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_brelok_home_gr5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_brelok_home_gr4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_brelok_home_gr3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_brelok_home_gr2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_brelok_home_gr1 = New System.Windows.Forms.CheckBox()
        Me.Label_brelok_home = New System.Windows.Forms.Label()
        Me.CheckBox_brelok_disarm_gr8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_brelok_disarm_gr7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_brelok_disarm_gr6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_brelok_disarm_gr5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_brelok_disarm_gr4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_brelok_disarm_gr3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_brelok_disarm_gr2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_brelok_disarm_gr1 = New System.Windows.Forms.CheckBox()
        Me.Label_brelok_Disarm = New System.Windows.Forms.Label()
        Me.CheckBox_brelok_arm_gr8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_brelok_arm_gr7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_brelok_arm_gr6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_brelok_arm_gr5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_brelok_arm_gr4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_brelok_arm_gr3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_brelok_arm_gr2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_brelok_arm_gr1 = New System.Windows.Forms.CheckBox()
        Me.Label_brelok_Arm = New System.Windows.Forms.Label()
        Me.Label_radio_type = New System.Windows.Forms.Label()
        Me.TextBox_radio_hyst = New System.Windows.Forms.TextBox()
        Me.Label_radio_hyst = New System.Windows.Forms.Label()
        Me.CheckBox_ring_radio = New System.Windows.Forms.CheckBox()
        Me.CheckBox_sms_radio = New System.Windows.Forms.CheckBox()
        Me.TextBox_radio_timeout = New System.Windows.Forms.TextBox()
        Me.Label_radio_timeout = New System.Windows.Forms.Label()
        Me.TextBox_radio_Tn = New System.Windows.Forms.TextBox()
        Me.Label_radio_Tn = New System.Windows.Forms.Label()
        Me.TextBox_radio_Tmax = New System.Windows.Forms.TextBox()
        Me.Label_radio_Tmax = New System.Windows.Forms.Label()
        Me.TextBox_radio_Tmin = New System.Windows.Forms.TextBox()
        Me.Label_radio_Tmin = New System.Windows.Forms.Label()
        Me.TextBox_radio_code = New System.Windows.Forms.TextBox()
        Me.Label_radio_code = New System.Windows.Forms.Label()
        Me.TextBox_radio_name = New System.Windows.Forms.TextBox()
        Me.Label_radio_name = New System.Windows.Forms.Label()
        Me.Label_radio_delay = New System.Windows.Forms.Label()
        Me.ComboBox_radio_delay = New System.Windows.Forms.ComboBox()
        Me.CheckBox_radio_24h = New System.Windows.Forms.CheckBox()
        Me.CheckBox_radio_silent = New System.Windows.Forms.CheckBox()
        Me.CheckBox_radio_gr8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_radio_gr7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_radio_gr6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_radio_gr5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_radio_gr4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_radio_gr3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_radio_gr2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_radio_gr1 = New System.Windows.Forms.CheckBox()
        Me.Label_radio_gr = New System.Windows.Forms.Label()
        Me.Label_radio = New System.Windows.Forms.Label()
        Me.TabPage_DS1820 = New System.Windows.Forms.TabPage()
        Me.TextBox_termo_hyst = New System.Windows.Forms.TextBox()
        Me.Label_termo_hyst = New System.Windows.Forms.Label()
        Me.CheckBox_termo_24h = New System.Windows.Forms.CheckBox()
        Me.CheckBox_termo_silent = New System.Windows.Forms.CheckBox()
        Me.TextBox_termo_Tn = New System.Windows.Forms.TextBox()
        Me.Label_termo_Tn = New System.Windows.Forms.Label()
        Me.TextBox_termo_Tmax = New System.Windows.Forms.TextBox()
        Me.Label_termo_Tmax = New System.Windows.Forms.Label()
        Me.TextBox_termo_Tmin = New System.Windows.Forms.TextBox()
        Me.Label_termo_Tmin = New System.Windows.Forms.Label()
        Me.TextBox_termo_code = New System.Windows.Forms.TextBox()
        Me.Label_termo_code = New System.Windows.Forms.Label()
        Me.TextBox_termo_name = New System.Windows.Forms.TextBox()
        Me.Label_termo_name = New System.Windows.Forms.Label()
        Me.CheckBox_termo_gr8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_termo_gr7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_termo_gr6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_termo_gr5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_termo_gr4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_termo_gr3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_termo_gr2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_termo_gr1 = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label_DS1820 = New System.Windows.Forms.Label()
        Me.TabPage_GPRS = New System.Windows.Forms.TabPage()
        Me.Label_ID = New System.Windows.Forms.Label()
        Me.TextBox_ID = New System.Windows.Forms.TextBox()
        Me.Label_port2 = New System.Windows.Forms.Label()
        Me.TextBox_Port2 = New System.Windows.Forms.TextBox()
        Me.TextBox_Server2 = New System.Windows.Forms.TextBox()
        Me.Label_server2 = New System.Windows.Forms.Label()
        Me.Label_protocol = New System.Windows.Forms.Label()
        Me.ComboBox_protocol = New System.Windows.Forms.ComboBox()
        Me.Label_port1 = New System.Windows.Forms.Label()
        Me.TextBox_Port1 = New System.Windows.Forms.TextBox()
        Me.TextBox_Server1 = New System.Windows.Forms.TextBox()
        Me.Label_server1 = New System.Windows.Forms.Label()
        Me.Label_gprs_period = New System.Windows.Forms.Label()
        Me.TextBox_gprs_period = New System.Windows.Forms.TextBox()
        Me.LinkLabel_server_midalio = New System.Windows.Forms.LinkLabel()
        Me.CheckBox_gprs_on = New System.Windows.Forms.CheckBox()
        Me.TextBox_APN = New System.Windows.Forms.TextBox()
        Me.Label_APN = New System.Windows.Forms.Label()
        Me.Label_GPRS = New System.Windows.Forms.Label()
        Me.TabPage_start = New System.Windows.Forms.TabPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabPage_common = New System.Windows.Forms.TabPage()
        Me.ComboBox_oxr_vxod_type = New System.Windows.Forms.ComboBox()
        Me.Label_midalio_kb_code = New System.Windows.Forms.Label()
        Me.TextBox_midalio_kb_code = New System.Windows.Forms.TextBox()
        Me.CheckBox_block_arm = New System.Windows.Forms.CheckBox()
        Me.CheckBox_arm_wireless_control = New System.Windows.Forms.CheckBox()
        Me.TextBox_force_code = New System.Windows.Forms.TextBox()
        Me.Label_force_code = New System.Windows.Forms.Label()
        Me.CheckBox_input_group8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_input_group7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_input_group6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_input_group5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_input_group4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_input_group3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_input_group2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_input_group1 = New System.Windows.Forms.CheckBox()
        Me.Label_input_group = New System.Windows.Forms.Label()
        Me.CheckBox_KB_group8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_KB_group7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_KB_group6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_KB_group5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_KB_group4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_KB_group3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_KB_group2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_KB_group1 = New System.Windows.Forms.CheckBox()
        Me.Label_KB_group = New System.Windows.Forms.Label()
        Me.TextBox_jumming_beep = New System.Windows.Forms.TextBox()
        Me.Label_jumming_beep = New System.Windows.Forms.Label()
        Me.Label_balance_ussd = New System.Windows.Forms.Label()
        Me.Label_balance_level = New System.Windows.Forms.Label()
        Me.CheckBox_dtmf_not_owner_denied = New System.Windows.Forms.CheckBox()
        Me.CheckBox_sms_not_owner_denied = New System.Windows.Forms.CheckBox()
        Me.TextBox_balance_ussd = New System.Windows.Forms.TextBox()
        Me.TextBox_balance_level = New System.Windows.Forms.TextBox()
        Me.TextBox_Sirena_Len = New System.Windows.Forms.TextBox()
        Me.Label_sirena_len = New System.Windows.Forms.Label()
        Me.Label_485_arm_delay = New System.Windows.Forms.Label()
        Me.ComboBox_485_arm_delay = New System.Windows.Forms.ComboBox()
        Me.Label_1W_arm_delay = New System.Windows.Forms.Label()
        Me.ComboBox_1W_arm_delay = New System.Windows.Forms.ComboBox()
        Me.CheckBox_arm_silent = New System.Windows.Forms.CheckBox()
        Me.CheckBox_armed_gr8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_armed_gr7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_armed_gr6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_armed_gr5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_armed_gr4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_armed_gr3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_armed_gr2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_armed_gr1 = New System.Windows.Forms.CheckBox()
        Me.Label_armed_gr = New System.Windows.Forms.Label()
        Me.CheckBox_clear_buffer = New System.Windows.Forms.CheckBox()
        Me.CheckBox_arm_wire_control = New System.Windows.Forms.CheckBox()
        Me.TextBox_code = New System.Windows.Forms.TextBox()
        Me.Label_code = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label_GSM_level = New System.Windows.Forms.Label()
        Me.Button_stop_state = New System.Windows.Forms.Button()
        Me.Label_input_8_state = New System.Windows.Forms.Label()
        Me.Label_input_7_state = New System.Windows.Forms.Label()
        Me.Label_input_6_state = New System.Windows.Forms.Label()
        Me.Label_input_5_state = New System.Windows.Forms.Label()
        Me.Label_input_4_state = New System.Windows.Forms.Label()
        Me.Label_input_3_state = New System.Windows.Forms.Label()
        Me.Label_input_2_state = New System.Windows.Forms.Label()
        Me.Label_input_1_state = New System.Windows.Forms.Label()
        Me.Label_current_data = New System.Windows.Forms.Label()
        Me.Label_state = New System.Windows.Forms.Label()
        Me.Button_get_state = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label_path = New System.Windows.Forms.Label()
        Me.Button_stop = New System.Windows.Forms.Button()
        Me.Button_start = New System.Windows.Forms.Button()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Button_exit = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label_version = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboBox_device_type = New System.Windows.Forms.ComboBox()
        Me.TabControl_main.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabControl_config.SuspendLayout()
        Me.TabPage_input.SuspendLayout()
        Me.TabPage_owner.SuspendLayout()
        Me.TabPage_output.SuspendLayout()
        Me.TabPage_IButton.SuspendLayout()
        Me.TabPage_radio.SuspendLayout()
        Me.TabPage_DS1820.SuspendLayout()
        Me.TabPage_GPRS.SuspendLayout()
        Me.TabPage_start.SuspendLayout()
        Me.TabPage_common.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboBox_port
        '
        Me.ComboBox_port.FormattingEnabled = True
        Me.ComboBox_port.Location = New System.Drawing.Point(RADIO_1_2_GROUP_W, 6)
        Me.ComboBox_port.Name = "ComboBox_port"
        Me.ComboBox_port.Size = New System.Drawing.Size(OWNER8_PHONE_W4, 21)
        Me.ComboBox_port.TabIndex = 0
        '
        'Button_open_port
        '
        Me.Button_open_port.Location = New System.Drawing.Point(RADIO_9_10_PARAMETER_W, 3)
        Me.Button_open_port.Name = "Button_open_port"
        Me.Button_open_port.Size = New System.Drawing.Size(93, 25)
        Me.Button_open_port.TabIndex = 1
        Me.Button_open_port.Text = "Открыть порт"
        Me.Button_open_port.UseVisualStyleBackColor = True
        '
        'TabControl_main
        '
        Me.TabControl_main.Controls.Add(Me.TabPage1)
        Me.TabControl_main.Controls.Add(Me.TabPage2)
        Me.TabControl_main.Controls.Add(Me.TabPage3)
        Me.TabControl_main.Location = New System.Drawing.Point(3, OWNER8_PHONE_W1)
        Me.TabControl_main.Name = "TabControl_main"
        Me.TabControl_main.SelectedIndex = 0
        Me.TabControl_main.Size = New System.Drawing.Size(793, 504)
        Me.TabControl_main.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Button_default)
        Me.TabPage1.Controls.Add(Me.Button_save_file)
        Me.TabPage1.Controls.Add(Me.Button_open_file)
        Me.TabPage1.Controls.Add(Me.Button_download)
        Me.TabPage1.Controls.Add(Me.Button_upload)
        Me.TabPage1.Controls.Add(Me.TreeView_Config)
        Me.TabPage1.Controls.Add(Me.TabControl_config)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(785, 478)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Настройки"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Button_default
        '
        Me.Button_default.Location = New System.Drawing.Point(320, 6)
        Me.Button_default.Name = "Button_default"
        Me.Button_default.Size = New System.Drawing.Size(152, 26)
        Me.Button_default.TabIndex = 6
        Me.Button_default.Text = "Настройки по умолчанию"
        Me.Button_default.UseVisualStyleBackColor = True
        '
        'Button_save_file
        '
        Me.Button_save_file.Location = New System.Drawing.Point(601, 6)
        Me.Button_save_file.Name = "Button_save_file"
        Me.Button_save_file.Size = New System.Drawing.Size(113, 26)
        Me.Button_save_file.TabIndex = 5
        Me.Button_save_file.Text = "Сохранить в файл"
        Me.Button_save_file.UseVisualStyleBackColor = True
        '
        'Button_open_file
        '
        Me.Button_open_file.Location = New System.Drawing.Point(494, 6)
        Me.Button_open_file.Name = "Button_open_file"
        Me.Button_open_file.Size = New System.Drawing.Size(DS1820_1_W2, 26)
        Me.Button_open_file.TabIndex = 4
        Me.Button_open_file.Text = "Открыть файл"
        Me.Button_open_file.UseVisualStyleBackColor = True
        '
        'Button_download
        '
        Me.Button_download.Enabled = False
        Me.Button_download.Location = New System.Drawing.Point(128, 6)
        Me.Button_download.Name = "Button_download"
        Me.Button_download.Size = New System.Drawing.Size(IBUTTON_1_W2, 26)
        Me.Button_download.TabIndex = 3
        Me.Button_download.Text = "Записать настройки"
        Me.Button_download.UseVisualStyleBackColor = True
        '
        'Button_upload
        '
        Me.Button_upload.Enabled = False
        Me.Button_upload.Location = New System.Drawing.Point(6, 6)
        Me.Button_upload.Name = "Button_upload"
        Me.Button_upload.Size = New System.Drawing.Size(116, 26)
        Me.Button_upload.TabIndex = 2
        Me.Button_upload.Text = "Считать настройки"
        Me.Button_upload.UseVisualStyleBackColor = True
        '
        'TreeView_Config
        '
        Me.TreeView_Config.Location = New System.Drawing.Point(-4, TAMPER_NORMA_EVENT)
        Me.TreeView_Config.Name = "TreeView_Config"
        Node1.Name = "Node_owner_1"
        Node1.Text = "1"
        Node2.Name = "Node_owner_2"
        Node2.Text = "2"
        Node3.Name = "Node_owner_3"
        Node3.Text = "3"
        Node4.Name = "Node_owner_4"
        Node4.Text = "4"
        Node5.Name = "Node_owner_5"
        Node5.Text = "5"
        Node6.Name = "Node_owner_6"
        Node6.Text = "6"
        Node7.Name = "Node_owner_7"
        Node7.Text = "7"
        Node8.Name = "Node_owner_8"
        Node8.Text = "8"
        Node9.Name = "Node_owner"
        Node9.Text = "Пользователи"
        Node10.Name = "Node_input_1"
        Node10.Text = "1"
        Node11.Name = "Node_input_2"
        Node11.Text = "2"
        Node12.Name = "Node_input_3"
        Node12.Text = "3"
        Node13.Name = "Node_input_4"
        Node13.Text = "4"
        Node14.Name = "Node_input_5"
        Node14.Text = "5"
        Node15.Name = "Node_input_6"
        Node15.Text = "6"
        Node16.Name = "Node_input_7"
        Node16.Text = "7"
        Node17.Name = "Node_input_8"
        Node17.Text = "8"
        Node18.Name = "Node_input_tamper"
        Node18.Text = "Тампер"
        Node19.Name = "Node_power"
        Node19.Text = "Питание"
        Node20.Name = "Node_input"
        Node20.Text = "Проводные зоны"
        Node21.Name = "Node_radio_1"
        Node21.Text = "1"
        Node22.Name = "Node_radio_2"
        Node22.Text = "2"
        Node23.Name = "Node_radio_3"
        Node23.Text = "3"
        Node24.Name = "Node_radio_4"
        Node24.Text = "4"
        Node25.Name = "Node_radio_5"
        Node25.Text = "5"
        Node26.Name = "Node_radio_6"
        Node26.Text = "6"
        Node27.Name = "Node_radio_7"
        Node27.Text = "7"
        Node28.Name = "Node_radio_8"
        Node28.Text = "8"
        Node29.Name = "Node_radio_9"
        Node29.Text = "9"
        Node30.Name = "Node_radio_10"
        Node30.Text = "10"
        Node31.Name = "Node_radio_11"
        Node31.Text = "11"
        Node32.Name = "Node_radio_12"
        Node32.Text = "12"
        Node33.Name = "Node_radio_13"
        Node33.Text = "13"
        Node34.Name = "Node_radio_14"
        Node34.Text = "14"
        Node35.Name = "Node_radio_15"
        Node35.Text = "15"
        Node36.Name = "Node_radio_16"
        Node36.Text = "16"
        Node37.Name = "Node_radio"
        Node37.Text = "Беспроводные датчики"
        Node38.Name = "Node_DS1820_1"
        Node38.Text = "1"
        Node39.Name = "Node_DS1820_2"
        Node39.Text = "2"
        Node40.Name = "Node_DS1820_3"
        Node40.Text = "3"
        Node41.Name = "Node_DS1820_4"
        Node41.Text = "4"
        Node42.Name = "Node_DS1820_5"
        Node42.Text = "5"
        Node43.Name = "Node_DS1820_6"
        Node43.Text = "6"
        Node44.Name = "Node_DS1820_7"
        Node44.Text = "7"
        Node45.Name = "Node_DS1820_"
        Node45.Text = "8"
        Node46.Name = "Node_DS1820"
        Node46.Text = "Датчики температуры DS1820"
        Node47.Name = "Node_IButton_1"
        Node47.Text = "1"
        Node48.Name = "Node_IButton_2"
        Node48.Text = "2"
        Node49.Name = "Node_IButton_3"
        Node49.Text = "3"
        Node50.Name = "Node_IButton_4"
        Node50.Text = "4"
        Node51.Name = "Node_IButton_5"
        Node51.Text = "5"
        Node52.Name = "Node_IButton_6"
        Node52.Text = "6"
        Node53.Name = "Node_IButton_7"
        Node53.Text = "7"
        Node54.Name = "Node_IButton_8"
        Node54.Text = "8"
        Node55.Name = "Node_IButton_9"
        Node55.Text = "9"
        Node56.Name = "Node_IButton_10"
        Node56.Text = "10"
        Node57.Name = "Node_IButton_11"
        Node57.Text = "11"
        Node58.Name = "Node_IButton_12"
        Node58.Text = "12"
        Node59.Name = "Node_IButton"
        Node59.Text = "Ключи IButton/Touch-Memory"
        Node60.Name = "Node_output_1"
        Node60.Text = "1"
        Node61.Name = "Node_output_2"
        Node61.Text = "2"
        Node62.Name = "Node_output_3"
        Node62.Text = "3"
        Node63.Name = "Node_output_4"
        Node63.Text = "4"
        Node64.Name = "Node_output_5"
        Node64.Text = "5"
        Node65.Name = "Node_output_6"
        Node65.Text = "6"
        Node66.Name = "Node_output_7"
        Node66.Text = "7"
        Node67.Name = "Node_output_8"
        Node67.Text = "8"
        Node68.Name = "Node_output"
        Node68.Text = "Выходы"
        Node69.Name = "Node_GPRS"
        Node69.Text = "GPRS"
        Node70.Name = "Node_common"
        Node70.Text = "Общие"
        Me.TreeView_Config.Nodes.AddRange(New System.Windows.Forms.TreeNode() {Node9, Node20, Node37, Node46, Node59, Node68, Node69, Node70})
        Me.TreeView_Config.Size = New System.Drawing.Size(RADIO_5_6_PARAMETER_W, 440)
        Me.TreeView_Config.TabIndex = 0
        '
        'TabControl_config
        '
        Me.TabControl_config.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.TabControl_config.Controls.Add(Me.TabPage_input)
        Me.TabControl_config.Controls.Add(Me.TabPage_owner)
        Me.TabControl_config.Controls.Add(Me.TabPage_output)
        Me.TabControl_config.Controls.Add(Me.TabPage_IButton)
        Me.TabControl_config.Controls.Add(Me.TabPage_radio)
        Me.TabControl_config.Controls.Add(Me.TabPage_DS1820)
        Me.TabControl_config.Controls.Add(Me.TabPage_GPRS)
        Me.TabControl_config.Controls.Add(Me.TabPage_start)
        Me.TabControl_config.Controls.Add(Me.TabPage_common)
        Me.TabControl_config.Location = New System.Drawing.Point(218, TAMPER_NORMA_EVENT)
        Me.TabControl_config.Multiline = True
        Me.TabControl_config.Name = "TabControl_config"
        Me.TabControl_config.SelectedIndex = 0
        Me.TabControl_config.Size = New System.Drawing.Size(571, 444)
        Me.TabControl_config.TabIndex = 1
        '
        'TabPage_input
        '
        Me.TabPage_input.Controls.Add(Me.CheckBox_kz_obriv_24h)
        Me.TabPage_input.Controls.Add(Me.Label_vxod_mode)
        Me.TabPage_input.Controls.Add(Me.ComboBox_vxod_mode)
        Me.TabPage_input.Controls.Add(Me.ComboBox_vxod_type)
        Me.TabPage_input.Controls.Add(Me.Label_vxod_type)
        Me.TabPage_input.Controls.Add(Me.CheckBox_vxod_obriv)
        Me.TabPage_input.Controls.Add(Me.CheckBox_vxod_KZ)
        Me.TabPage_input.Controls.Add(Me.TextBox_external_bbp)
        Me.TabPage_input.Controls.Add(Me.Label_external_bbp)
        Me.TabPage_input.Controls.Add(Me.CheckBox_ring_vxod)
        Me.TabPage_input.Controls.Add(Me.CheckBox_sms_vxod)
        Me.TabPage_input.Controls.Add(Me.CheckBox_vxod_norma_event)
        Me.TabPage_input.Controls.Add(Me.Label_invert)
        Me.TabPage_input.Controls.Add(Me.ComboBox_invert)
        Me.TabPage_input.Controls.Add(Me.TextBox_filtr_AKB_len)
        Me.TabPage_input.Controls.Add(Me.Label_filtr_AKB_len)
        Me.TabPage_input.Controls.Add(Me.TextBox_vxod_timeout)
        Me.TabPage_input.Controls.Add(Me.Label_vxod_timeout)
        Me.TabPage_input.Controls.Add(Me.TextBox_filtr_len)
        Me.TabPage_input.Controls.Add(Me.Label_filtr_len)
        Me.TabPage_input.Controls.Add(Me.TextBox_vxod_low)
        Me.TabPage_input.Controls.Add(Me.Label_vxod_low)
        Me.TabPage_input.Controls.Add(Me.TextBox_vxod_no)
        Me.TabPage_input.Controls.Add(Me.TextBox_vxod_ok)
        Me.TabPage_input.Controls.Add(Me.Label_vxod_no)
        Me.TabPage_input.Controls.Add(Me.Label_vxod_ok)
        Me.TabPage_input.Controls.Add(Me.Label_vxod_delay)
        Me.TabPage_input.Controls.Add(Me.ComboBox_vxod_delay)
        Me.TabPage_input.Controls.Add(Me.CheckBox_vxod_24h)
        Me.TabPage_input.Controls.Add(Me.CheckBox_vxod_silent)
        Me.TabPage_input.Controls.Add(Me.CheckBox_vxod_gr8)
        Me.TabPage_input.Controls.Add(Me.CheckBox_vxod_gr7)
        Me.TabPage_input.Controls.Add(Me.CheckBox_vxod_gr6)
        Me.TabPage_input.Controls.Add(Me.CheckBox_vxod_gr5)
        Me.TabPage_input.Controls.Add(Me.CheckBox_vxod_gr4)
        Me.TabPage_input.Controls.Add(Me.CheckBox_vxod_gr3)
        Me.TabPage_input.Controls.Add(Me.CheckBox_vxod_gr2)
        Me.TabPage_input.Controls.Add(Me.CheckBox_vxod_gr1)
        Me.TabPage_input.Controls.Add(Me.Label_vxod_gr)
        Me.TabPage_input.Controls.Add(Me.Label_input)
        Me.TabPage_input.Location = New System.Drawing.Point(23, 4)
        Me.TabPage_input.Name = "TabPage_input"
        Me.TabPage_input.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_input.Size = New System.Drawing.Size(544, 436)
        Me.TabPage_input.TabIndex = 0
        Me.TabPage_input.UseVisualStyleBackColor = True
        '
        'CheckBox_kz_obriv_24h
        '
        Me.CheckBox_kz_obriv_24h.AutoSize = True
        Me.CheckBox_kz_obriv_24h.Location = New System.Drawing.Point(125, 46)
        Me.CheckBox_kz_obriv_24h.Name = "CheckBox_kz_obriv_24h"
        Me.CheckBox_kz_obriv_24h.Size = New System.Drawing.Size(262, 17)
        Me.CheckBox_kz_obriv_24h.TabIndex = 116
        Me.CheckBox_kz_obriv_24h.Text = "круглосуточный контроль КЗ, ОБРЫВ шлейфа"
        Me.CheckBox_kz_obriv_24h.UseVisualStyleBackColor = True
        '
        'Label_vxod_mode
        '
        Me.Label_vxod_mode.AutoSize = True
        Me.Label_vxod_mode.Location = New System.Drawing.Point(44, 164)
        Me.Label_vxod_mode.Name = "Label_vxod_mode"
        Me.Label_vxod_mode.Size = New System.Drawing.Size(80, 13)
        Me.Label_vxod_mode.TabIndex = 115
        Me.Label_vxod_mode.Text = "Режим входа: "
        '
        'ComboBox_vxod_mode
        '
        Me.ComboBox_vxod_mode.FormattingEnabled = True
        Me.ComboBox_vxod_mode.Items.AddRange(New Object() {"охранный", "счетчик импульсов", "вкл/выкл охраны - постановка при появлении минуса", "вкл/выкл охраны - постановка при обрыве минуса", "вкл/выкл охраны - импульсный режим"})
        Me.ComboBox_vxod_mode.Location = New System.Drawing.Point(DS1820_8_W3, 161)
        Me.ComboBox_vxod_mode.Name = "ComboBox_vxod_mode"
        Me.ComboBox_vxod_mode.Size = New System.Drawing.Size(371, 21)
        Me.ComboBox_vxod_mode.TabIndex = 114
        '
        'ComboBox_vxod_type
        '
        Me.ComboBox_vxod_type.FormattingEnabled = True
        Me.ComboBox_vxod_type.Items.AddRange(New Object() {"простой (без резистора)", "классический охранный (резистор 3кОм)", "параметрический охранный (резисторы 3кОм и 2кОм)", "параметрический ОКО (резисторы 3кОм и 13кОм)"})
        Me.ComboBox_vxod_type.Location = New System.Drawing.Point(125, Balance_len)
        Me.ComboBox_vxod_type.Name = "ComboBox_vxod_type"
        Me.ComboBox_vxod_type.Size = New System.Drawing.Size(376, 21)
        Me.ComboBox_vxod_type.TabIndex = 113
        '
        'Label_vxod_type
        '
        Me.Label_vxod_type.AutoSize = True
        Me.Label_vxod_type.Location = New System.Drawing.Point(44, 22)
        Me.Label_vxod_type.Name = "Label_vxod_type"
        Me.Label_vxod_type.Size = New System.Drawing.Size(75, 13)
        Me.Label_vxod_type.TabIndex = 112
        Me.Label_vxod_type.Text = "Тип шлейфа: "
        '
        'CheckBox_vxod_obriv
        '
        Me.CheckBox_vxod_obriv.AutoSize = True
        Me.CheckBox_vxod_obriv.Location = New System.Drawing.Point(404, 46)
        Me.CheckBox_vxod_obriv.Name = "CheckBox_vxod_obriv"
        Me.CheckBox_vxod_obriv.Size = New System.Drawing.Size(157, 17)
        Me.CheckBox_vxod_obriv.TabIndex = 111
        Me.CheckBox_vxod_obriv.Text = "контроль обрыва шлейфа"
        Me.CheckBox_vxod_obriv.UseVisualStyleBackColor = True
        Me.CheckBox_vxod_obriv.Visible = False
        '
        'CheckBox_vxod_KZ
        '
        Me.CheckBox_vxod_KZ.AutoSize = True
        Me.CheckBox_vxod_KZ.Location = New System.Drawing.Point(404, RADIO_1_MIN_MAX_W)
        Me.CheckBox_vxod_KZ.Name = "CheckBox_vxod_KZ"
        Me.CheckBox_vxod_KZ.Size = New System.Drawing.Size(IBUTTON_1_W2, 17)
        Me.CheckBox_vxod_KZ.TabIndex = 110
        Me.CheckBox_vxod_KZ.Text = "контроль КЗ шлейфа"
        Me.CheckBox_vxod_KZ.UseVisualStyleBackColor = True
        Me.CheckBox_vxod_KZ.Visible = False
        '
        'TextBox_external_bbp
        '
        Me.TextBox_external_bbp.Location = New System.Drawing.Point(466, 390)
        Me.TextBox_external_bbp.Name = "TextBox_external_bbp"
        Me.TextBox_external_bbp.Size = New System.Drawing.Size(PIN_CODE_W2, 20)
        Me.TextBox_external_bbp.TabIndex = 109
        '
        'Label_external_bbp
        '
        Me.Label_external_bbp.AutoSize = True
        Me.Label_external_bbp.Location = New System.Drawing.Point(44, 393)
        Me.Label_external_bbp.Name = "Label_external_bbp"
        Me.Label_external_bbp.Size = New System.Drawing.Size(416, 13)
        Me.Label_external_bbp.TabIndex = 108
        Me.Label_external_bbp.Text = "Напряжение питания для определения 220В при внешнем ББП с АКБ  (*100 мВ):"
        '
        'CheckBox_ring_vxod
        '
        Me.CheckBox_ring_vxod.AutoSize = True
        Me.CheckBox_ring_vxod.Location = New System.Drawing.Point(329, 112)
        Me.CheckBox_ring_vxod.Name = "CheckBox_ring_vxod"
        Me.CheckBox_ring_vxod.Size = New System.Drawing.Size(OWNER8_PHONE_W7, 17)
        Me.CheckBox_ring_vxod.TabIndex = 107
        Me.CheckBox_ring_vxod.Text = "Звонок"
        Me.CheckBox_ring_vxod.UseVisualStyleBackColor = True
        '
        'CheckBox_sms_vxod
        '
        Me.CheckBox_sms_vxod.AutoSize = True
        Me.CheckBox_sms_vxod.Location = New System.Drawing.Point(274, 112)
        Me.CheckBox_sms_vxod.Name = "CheckBox_sms_vxod"
        Me.CheckBox_sms_vxod.Size = New System.Drawing.Size(49, 17)
        Me.CheckBox_sms_vxod.TabIndex = 106
        Me.CheckBox_sms_vxod.Text = "SMS"
        Me.CheckBox_sms_vxod.UseVisualStyleBackColor = True
        '
        'CheckBox_vxod_norma_event
        '
        Me.CheckBox_vxod_norma_event.AutoSize = True
        Me.CheckBox_vxod_norma_event.Location = New System.Drawing.Point(274, RADIO_LOOP)
        Me.CheckBox_vxod_norma_event.Name = "CheckBox_vxod_norma_event"
        Me.CheckBox_vxod_norma_event.Size = New System.Drawing.Size(196, 17)
        Me.CheckBox_vxod_norma_event.TabIndex = 105
        Me.CheckBox_vxod_norma_event.Text = "оповещение при восстановлении"
        Me.CheckBox_vxod_norma_event.UseVisualStyleBackColor = True
        '
        'Label_invert
        '
        Me.Label_invert.AutoSize = True
        Me.Label_invert.Location = New System.Drawing.Point(272, 138)
        Me.Label_invert.Name = "Label_invert"
        Me.Label_invert.Size = New System.Drawing.Size(IBUTTON_LOOP, 13)
        Me.Label_invert.TabIndex = 104
        Me.Label_invert.Text = "Нарушение при: "
        '
        'ComboBox_invert
        '
        Me.ComboBox_invert.FormattingEnabled = True
        Me.ComboBox_invert.Items.AddRange(New Object() {"появление минуса", "обрыв минуса"})
        Me.ComboBox_invert.Location = New System.Drawing.Point(369, 135)
        Me.ComboBox_invert.Name = "ComboBox_invert"
        Me.ComboBox_invert.Size = New System.Drawing.Size(132, 21)
        Me.ComboBox_invert.TabIndex = DS1820_1_W4
        '
        'TextBox_filtr_AKB_len
        '
        Me.TextBox_filtr_AKB_len.Location = New System.Drawing.Point(383, 360)
        Me.TextBox_filtr_AKB_len.Name = "TextBox_filtr_AKB_len"
        Me.TextBox_filtr_AKB_len.Size = New System.Drawing.Size(PIN_CODE_W2, 20)
        Me.TextBox_filtr_AKB_len.TabIndex = DS1820_1_W3
        '
        'Label_filtr_AKB_len
        '
        Me.Label_filtr_AKB_len.AutoSize = True
        Me.Label_filtr_AKB_len.Location = New System.Drawing.Point(IN_1_2_GROUP_W, 363)
        Me.Label_filtr_AKB_len.Name = "Label_filtr_AKB_len"
        Me.Label_filtr_AKB_len.Size = New System.Drawing.Size(125, 13)
        Me.Label_filtr_AKB_len.TabIndex = DS1820_1_W2
        Me.Label_filtr_AKB_len.Text = "Фильтр АКБ ( *10 мс ): "
        '
        'TextBox_vxod_timeout
        '
        Me.TextBox_vxod_timeout.Location = New System.Drawing.Point(115, 317)
        Me.TextBox_vxod_timeout.Name = "TextBox_vxod_timeout"
        Me.TextBox_vxod_timeout.Size = New System.Drawing.Size(PIN_CODE_W2, 20)
        Me.TextBox_vxod_timeout.TabIndex = 100
        '
        'Label_vxod_timeout
        '
        Me.Label_vxod_timeout.AutoSize = True
        Me.Label_vxod_timeout.Location = New System.Drawing.Point(44, 320)
        Me.Label_vxod_timeout.Name = "Label_vxod_timeout"
        Me.Label_vxod_timeout.Size = New System.Drawing.Size(PIN_CODE_W1, 13)
        Me.Label_vxod_timeout.TabIndex = DS1820_8_MIN_MAX_W
        Me.Label_vxod_timeout.Text = "Пауза ( с ): "
        '
        'TextBox_filtr_len
        '
        Me.TextBox_filtr_len.Location = New System.Drawing.Point(157, 291)
        Me.TextBox_filtr_len.Name = "TextBox_filtr_len"
        Me.TextBox_filtr_len.Size = New System.Drawing.Size(PIN_CODE_W2, 20)
        Me.TextBox_filtr_len.TabIndex = 98
        '
        'Label_filtr_len
        '
        Me.Label_filtr_len.AutoSize = True
        Me.Label_filtr_len.Location = New System.Drawing.Point(44, 294)
        Me.Label_filtr_len.Name = "Label_filtr_len"
        Me.Label_filtr_len.Size = New System.Drawing.Size(DS1820_1_W2, 13)
        Me.Label_filtr_len.TabIndex = EXT_POWER_ON_EVENT
        Me.Label_filtr_len.Text = "Фильтр ( *10 мс ): "
        '
        'TextBox_vxod_low
        '
        Me.TextBox_vxod_low.Location = New System.Drawing.Point(47, 360)
        Me.TextBox_vxod_low.Name = "TextBox_vxod_low"
        Me.TextBox_vxod_low.Size = New System.Drawing.Size(199, 20)
        Me.TextBox_vxod_low.TabIndex = DISARMED_EVENT
        '
        'Label_vxod_low
        '
        Me.Label_vxod_low.AutoSize = True
        Me.Label_vxod_low.Location = New System.Drawing.Point(44, 344)
        Me.Label_vxod_low.Name = "Label_vxod_low"
        Me.Label_vxod_low.Size = New System.Drawing.Size(286, 13)
        Me.Label_vxod_low.TabIndex = 32
        Me.Label_vxod_low.Text = "Текст в sms при состоянии РАЗРЯД АККУМУЛЯТОРА"
        '
        'TextBox_vxod_no
        '
        Me.TextBox_vxod_no.Location = New System.Drawing.Point(47, 135)
        Me.TextBox_vxod_no.Name = "TextBox_vxod_no"
        Me.TextBox_vxod_no.Size = New System.Drawing.Size(213, 20)
        Me.TextBox_vxod_no.TabIndex = 31
        '
        'TextBox_vxod_ok
        '
        Me.TextBox_vxod_ok.Location = New System.Drawing.Point(47, RADIO_LOOP)
        Me.TextBox_vxod_ok.Name = "TextBox_vxod_ok"
        Me.TextBox_vxod_ok.Size = New System.Drawing.Size(213, 20)
        Me.TextBox_vxod_ok.TabIndex = 30
        '
        'Label_vxod_no
        '
        Me.Label_vxod_no.AutoSize = True
        Me.Label_vxod_no.Location = New System.Drawing.Point(44, 119)
        Me.Label_vxod_no.Name = "Label_vxod_no"
        Me.Label_vxod_no.Size = New System.Drawing.Size(216, 13)
        Me.Label_vxod_no.TabIndex = TAMPER_KB1_NORMA_EVENT
        Me.Label_vxod_no.Text = "Текст в sms при состоянии НАРУШЕНИЕ"
        '
        'Label_vxod_ok
        '
        Me.Label_vxod_ok.AutoSize = True
        Me.Label_vxod_ok.Location = New System.Drawing.Point(44, 73)
        Me.Label_vxod_ok.Name = "Label_vxod_ok"
        Me.Label_vxod_ok.Size = New System.Drawing.Size(RADIO_9_10_GROUP_W, 13)
        Me.Label_vxod_ok.TabIndex = TAMPER_KB1_ALARM_EVENT
        Me.Label_vxod_ok.Text = "Текст в sms при состоянии НОРМА"
        '
        'Label_vxod_delay
        '
        Me.Label_vxod_delay.AutoSize = True
        Me.Label_vxod_delay.Location = New System.Drawing.Point(44, 270)
        Me.Label_vxod_delay.Name = "Label_vxod_delay"
        Me.Label_vxod_delay.Size = New System.Drawing.Size(OWNER8_PHONE_W8, 13)
        Me.Label_vxod_delay.TabIndex = 27
        Me.Label_vxod_delay.Text = "Задержка: "
        '
        'ComboBox_vxod_delay
        '
        Me.ComboBox_vxod_delay.FormattingEnabled = True
        Me.ComboBox_vxod_delay.Items.AddRange(New Object() {"0 сек", "10 сек", "20 сек", "30 сек", "40 сек", "50 сек", "60 сек", "70 сек"})
        Me.ComboBox_vxod_delay.Location = New System.Drawing.Point(114, 267)
        Me.ComboBox_vxod_delay.Name = "ComboBox_vxod_delay"
        Me.ComboBox_vxod_delay.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox_vxod_delay.TabIndex = 26
        '
        'CheckBox_vxod_24h
        '
        Me.CheckBox_vxod_24h.AutoSize = True
        Me.CheckBox_vxod_24h.Location = New System.Drawing.Point(47, RADIO_9_10_PARAMETER_W)
        Me.CheckBox_vxod_24h.Name = "CheckBox_vxod_24h"
        Me.CheckBox_vxod_24h.Size = New System.Drawing.Size(213, 17)
        Me.CheckBox_vxod_24h.TabIndex = 25
        Me.CheckBox_vxod_24h.Text = "режим входа ""КРУГЛОСУТОЧНЫЙ"""
        Me.CheckBox_vxod_24h.UseVisualStyleBackColor = True
        '
        'CheckBox_vxod_silent
        '
        Me.CheckBox_vxod_silent.AutoSize = True
        Me.CheckBox_vxod_silent.Location = New System.Drawing.Point(47, DS1820_3_4_T_NAGREV_W)
        Me.CheckBox_vxod_silent.Name = "CheckBox_vxod_silent"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class

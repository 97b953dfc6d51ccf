Partial Class Form_main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_main))
        Me.Label_input_group.Location = New System.Drawing.Point(41, 148)
        Me.Label_input_group.Name = "Label_input_group"
        Me.Label_input_group.Size = New System.Drawing.Size(148, 13)
        Me.Label_input_group.TabIndex = 115
        Me.Label_input_group.Text = "Доступ к Группам по входу:"
        '
        'CheckBox_KB_group8
        '
        Me.CheckBox_KB_group8.AutoSize = True
        Me.CheckBox_KB_group8.Location = New System.Drawing.Point(498, 195)
        Me.CheckBox_KB_group8.Name = "CheckBox_KB_group8"
        Me.CheckBox_KB_group8.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_KB_group8.TabIndex = 114
        Me.CheckBox_KB_group8.Text = "8"
        Me.CheckBox_KB_group8.UseVisualStyleBackColor = True
        '
        'CheckBox_KB_group7
        '
        Me.CheckBox_KB_group7.AutoSize = True
        Me.CheckBox_KB_group7.Location = New System.Drawing.Point(460, 195)
        Me.CheckBox_KB_group7.Name = "CheckBox_KB_group7"
        Me.CheckBox_KB_group7.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_KB_group7.TabIndex = 113
        Me.CheckBox_KB_group7.Text = "7"
        Me.CheckBox_KB_group7.UseVisualStyleBackColor = True
        '
        'CheckBox_KB_group6
        '
        Me.CheckBox_KB_group6.AutoSize = True
        Me.CheckBox_KB_group6.Location = New System.Drawing.Point(422, 195)
        Me.CheckBox_KB_group6.Name = "CheckBox_KB_group6"
        Me.CheckBox_KB_group6.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_KB_group6.TabIndex = 112
        Me.CheckBox_KB_group6.Text = "6"
        Me.CheckBox_KB_group6.UseVisualStyleBackColor = True
        '
        'CheckBox_KB_group5
        '
        Me.CheckBox_KB_group5.AutoSize = True
        Me.CheckBox_KB_group5.Location = New System.Drawing.Point(384, 195)
        Me.CheckBox_KB_group5.Name = "CheckBox_KB_group5"
        Me.CheckBox_KB_group5.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_KB_group5.TabIndex = 111
        Me.CheckBox_KB_group5.Text = "5"
        Me.CheckBox_KB_group5.UseVisualStyleBackColor = True
        '
        'CheckBox_KB_group4
        '
        Me.CheckBox_KB_group4.AutoSize = True
        Me.CheckBox_KB_group4.Location = New System.Drawing.Point(346, 195)
        Me.CheckBox_KB_group4.Name = "CheckBox_KB_group4"
        Me.CheckBox_KB_group4.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_KB_group4.TabIndex = 110
        Me.CheckBox_KB_group4.Text = "4"
        Me.CheckBox_KB_group4.UseVisualStyleBackColor = True
        '
        'CheckBox_KB_group3
        '
        Me.CheckBox_KB_group3.AutoSize = True
        Me.CheckBox_KB_group3.Location = New System.Drawing.Point(308, 195)
        Me.CheckBox_KB_group3.Name = "CheckBox_KB_group3"
        Me.CheckBox_KB_group3.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_KB_group3.TabIndex = 109
        Me.CheckBox_KB_group3.Text = "3"
        Me.CheckBox_KB_group3.UseVisualStyleBackColor = True
        '
        'CheckBox_KB_group2
        '
        Me.CheckBox_KB_group2.AutoSize = True
        Me.CheckBox_KB_group2.Location = New System.Drawing.Point(270, 195)
        Me.CheckBox_KB_group2.Name = "CheckBox_KB_group2"
        Me.CheckBox_KB_group2.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_KB_group2.TabIndex = 108
        Me.CheckBox_KB_group2.Text = "2"
        Me.CheckBox_KB_group2.UseVisualStyleBackColor = True
        '
        'CheckBox_KB_group1
        '
        Me.CheckBox_KB_group1.AutoSize = True
        Me.CheckBox_KB_group1.Location = New System.Drawing.Point(RADIO_9_10_T_NAGREV_W, 195)
        Me.CheckBox_KB_group1.Name = "CheckBox_KB_group1"
        Me.CheckBox_KB_group1.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_KB_group1.TabIndex = 107
        Me.CheckBox_KB_group1.Text = "1"
        Me.CheckBox_KB_group1.UseVisualStyleBackColor = True
        '
        'Label_KB_group
        '
        Me.Label_KB_group.AutoSize = True
        Me.Label_KB_group.Location = New System.Drawing.Point(41, 196)
        Me.Label_KB_group.Name = "Label_KB_group"
        Me.Label_KB_group.Size = New System.Drawing.Size(191, 13)
        Me.Label_KB_group.TabIndex = 106
        Me.Label_KB_group.Text = "Доступ к Группам клавиатуры ОКО:"
        '
        'TextBox_jumming_beep
        '
        Me.TextBox_jumming_beep.Location = New System.Drawing.Point(445, 239)
        Me.TextBox_jumming_beep.Name = "TextBox_jumming_beep"
        Me.TextBox_jumming_beep.Size = New System.Drawing.Size(PIN_CODE_W2, 20)
        Me.TextBox_jumming_beep.TabIndex = 105
        '
        'Label_jumming_beep
        '
        Me.Label_jumming_beep.AutoSize = True
        Me.Label_jumming_beep.Location = New System.Drawing.Point(T_MAX, IN_5_6_PARAMETER_W)
        Me.Label_jumming_beep.Name = "Label_jumming_beep"
        Me.Label_jumming_beep.Size = New System.Drawing.Size(399, 13)
        Me.Label_jumming_beep.TabIndex = 104
        Me.Label_jumming_beep.Text = "Количество коротких сигналов Сирены при попытке глушения GSM-сигнала:"
        '
        'Label_balance_ussd
        '
        Me.Label_balance_ussd.AutoSize = True
        Me.Label_balance_ussd.Location = New System.Drawing.Point(RADIO_7_8_T_NAGREV_W, 310)
        Me.Label_balance_ussd.Name = "Label_balance_ussd"
        Me.Label_balance_ussd.Size = New System.Drawing.Size(IBUTTON_1_W3, 13)
        Me.Label_balance_ussd.TabIndex = DS1820_1_W4
        Me.Label_balance_ussd.Text = "USSD-запрос на Баланс:"
        '
        'Label_balance_level
        '
        Me.Label_balance_level.AutoSize = True
        Me.Label_balance_level.Location = New System.Drawing.Point(41, 310)
        Me.Label_balance_level.Name = "Label_balance_level"
        Me.Label_balance_level.Size = New System.Drawing.Size(OWNER_3_4_GROUP_W, 13)
        Me.Label_balance_level.TabIndex = DS1820_1_W3
        Me.Label_balance_level.Text = "Порог баланса:"
        '
        'CheckBox_dtmf_not_owner_denied
        '
        Me.CheckBox_dtmf_not_owner_denied.AutoSize = True
        Me.CheckBox_dtmf_not_owner_denied.Location = New System.Drawing.Point(44, 284)
        Me.CheckBox_dtmf_not_owner_denied.Name = "CheckBox_dtmf_not_owner_denied"
        Me.CheckBox_dtmf_not_owner_denied.Size = New System.Drawing.Size(269, 17)
        Me.CheckBox_dtmf_not_owner_denied.TabIndex = DS1820_1_W2
        Me.CheckBox_dtmf_not_owner_denied.Text = "запрет на DTMF-управление с ""чужого"" номера"
        Me.CheckBox_dtmf_not_owner_denied.UseVisualStyleBackColor = True
        '
        'CheckBox_sms_not_owner_denied
        '
        Me.CheckBox_sms_not_owner_denied.AutoSize = True
        Me.CheckBox_sms_not_owner_denied.Location = New System.Drawing.Point(44, 261)
        Me.CheckBox_sms_not_owner_denied.Name = "CheckBox_sms_not_owner_denied"
        Me.CheckBox_sms_not_owner_denied.Size = New System.Drawing.Size(262, 17)
        Me.CheckBox_sms_not_owner_denied.TabIndex = 100
        Me.CheckBox_sms_not_owner_denied.Text = "запрет на SMS-управление с ""чужого"" номера"
        Me.CheckBox_sms_not_owner_denied.UseVisualStyleBackColor = True
        '
        'TextBox_balance_ussd
        '
        Me.TextBox_balance_ussd.Location = New System.Drawing.Point(371, 307)
        Me.TextBox_balance_ussd.Name = "TextBox_balance_ussd"
        Me.TextBox_balance_ussd.Size = New System.Drawing.Size(PIN_CODE_W2, 20)
        Me.TextBox_balance_ussd.TabIndex = DS1820_8_MIN_MAX_W
        '
        'TextBox_balance_level
        '
        Me.TextBox_balance_level.Location = New System.Drawing.Point(IBUTTON_1_W2, 307)
        Me.TextBox_balance_level.Name = "TextBox_balance_level"
        Me.TextBox_balance_level.Size = New System.Drawing.Size(PIN_CODE_W2, 20)
        Me.TextBox_balance_level.TabIndex = 98
        '
        'TextBox_Sirena_Len
        '
        Me.TextBox_Sirena_Len.Location = New System.Drawing.Point(299, 219)
        Me.TextBox_Sirena_Len.Name = "TextBox_Sirena_Len"
        Me.TextBox_Sirena_Len.Size = New System.Drawing.Size(PIN_CODE_W2, 20)
        Me.TextBox_Sirena_Len.TabIndex = 97
        '
        'Label_sirena_len
        '
        Me.Label_sirena_len.AutoSize = True
        Me.Label_sirena_len.Location = New System.Drawing.Point(T_MAX, RADIO_16_W1)
        Me.Label_sirena_len.Name = "Label_sirena_len"
        Me.Label_sirena_len.Size = New System.Drawing.Size(IN_3_4_GROUP_W, 13)
        Me.Label_sirena_len.TabIndex = 96
        Me.Label_sirena_len.Text = "Длительность тревожного сигнала Сирены ( с ):"
        '
        'Label_485_arm_delay
        '
        Me.Label_485_arm_delay.AutoSize = True
        Me.Label_485_arm_delay.Location = New System.Drawing.Point(T_MAX, IBUTTON_9_10_GROUP_W)
        Me.Label_485_arm_delay.Name = "Label_485_arm_delay"
        Me.Label_485_arm_delay.Size = New System.Drawing.Size(267, 13)
        Me.Label_485_arm_delay.TabIndex = 95
        Me.Label_485_arm_delay.Text = "Задержка постановки на охрану клавиатуры ОКО: "
        '
        'ComboBox_485_arm_delay
        '
        Me.ComboBox_485_arm_delay.FormattingEnabled = True
        Me.ComboBox_485_arm_delay.Items.AddRange(New Object() {"0 сек", "10 сек", "20 сек", "30 сек", "40 сек", "50 сек", "60 сек", "70 сек"})
        Me.ComboBox_485_arm_delay.Location = New System.Drawing.Point(313, IBUTTON_3_4_GROUP_W)
        Me.ComboBox_485_arm_delay.Name = "ComboBox_485_arm_delay"
        Me.ComboBox_485_arm_delay.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox_485_arm_delay.TabIndex = 94
        '
        'Label_1W_arm_delay
        '
        Me.Label_1W_arm_delay.AutoSize = True
        Me.Label_1W_arm_delay.Location = New System.Drawing.Point(T_MAX, 122)
        Me.Label_1W_arm_delay.Name = "Label_1W_arm_delay"
        Me.Label_1W_arm_delay.Size = New System.Drawing.Size(DS1820_1_2_T_NAGREV_W, 13)
        Me.Label_1W_arm_delay.TabIndex = 93
        Me.Label_1W_arm_delay.Text = "Задержка постановки на охрану по входу: "
        '
        'ComboBox_1W_arm_delay
        '
        Me.ComboBox_1W_arm_delay.FormattingEnabled = True
        Me.ComboBox_1W_arm_delay.Items.AddRange(New Object() {"0 сек", "10 сек", "20 сек", "30 сек", "40 сек", "50 сек", "60 сек", "70 сек"})
        Me.ComboBox_1W_arm_delay.Location = New System.Drawing.Point(270, 119)
        Me.ComboBox_1W_arm_delay.Name = "ComboBox_1W_arm_delay"
        Me.ComboBox_1W_arm_delay.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox_1W_arm_delay.TabIndex = DS1820_1_MIN_MAX_W
        '
        'CheckBox_arm_silent
        '
        Me.CheckBox_arm_silent.AutoSize = True
        Me.CheckBox_arm_silent.Location = New System.Drawing.Point(TERMO_DS1820_1_EVENT, 100)
        Me.CheckBox_arm_silent.Name = "CheckBox_arm_silent"
        Me.CheckBox_arm_silent.Size = New System.Drawing.Size(IN_3_4_PARAMETER_W, 17)
        Me.CheckBox_arm_silent.TabIndex = IBUTTON_LOOP
        Me.CheckBox_arm_silent.Text = "пост/снятие охраны без сигналов сирены"
        Me.CheckBox_arm_silent.UseVisualStyleBackColor = True
        '
        'CheckBox_armed_gr8
        '
        Me.CheckBox_armed_gr8.AutoSize = True
        Me.CheckBox_armed_gr8.Location = New System.Drawing.Point(498, 338)
        Me.CheckBox_armed_gr8.Name = "CheckBox_armed_gr8"
        Me.CheckBox_armed_gr8.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_armed_gr8.TabIndex = DS1820_LOOP
        Me.CheckBox_armed_gr8.Text = "8"
        Me.CheckBox_armed_gr8.UseVisualStyleBackColor = True
        '
        'CheckBox_armed_gr7
        '
        Me.CheckBox_armed_gr7.AutoSize = True
        Me.CheckBox_armed_gr7.Location = New System.Drawing.Point(460, 338)
        Me.CheckBox_armed_gr7.Name = "CheckBox_armed_gr7"
        Me.CheckBox_armed_gr7.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_armed_gr7.TabIndex = OWNER_7_8_GROUP_W
        Me.CheckBox_armed_gr7.Text = "7"
        Me.CheckBox_armed_gr7.UseVisualStyleBackColor = True
        '
        'CheckBox_armed_gr6
        '
        Me.CheckBox_armed_gr6.AutoSize = True
        Me.CheckBox_armed_gr6.Location = New System.Drawing.Point(422, 338)
        Me.CheckBox_armed_gr6.Name = "CheckBox_armed_gr6"
        Me.CheckBox_armed_gr6.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_armed_gr6.TabIndex = OWNER_3_4_GROUP_W
        Me.CheckBox_armed_gr6.Text = "6"
        Me.CheckBox_armed_gr6.UseVisualStyleBackColor = True
        '
        'CheckBox_armed_gr5
        '
        Me.CheckBox_armed_gr5.AutoSize = True
        Me.CheckBox_armed_gr5.Location = New System.Drawing.Point(384, 338)
        Me.CheckBox_armed_gr5.Name = "CheckBox_armed_gr5"
        Me.CheckBox_armed_gr5.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_armed_gr5.TabIndex = RADIO_16_MIN_MAX_W
        Me.CheckBox_armed_gr5.Text = "5"
        Me.CheckBox_armed_gr5.UseVisualStyleBackColor = True
        '
        'CheckBox_armed_gr4
        '
        Me.CheckBox_armed_gr4.AutoSize = True
        Me.CheckBox_armed_gr4.Location = New System.Drawing.Point(346, 338)
        Me.CheckBox_armed_gr4.Name = "CheckBox_armed_gr4"
        Me.CheckBox_armed_gr4.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_armed_gr4.TabIndex = 82
        Me.CheckBox_armed_gr4.Text = "4"
        Me.CheckBox_armed_gr4.UseVisualStyleBackColor = True
        '
        'CheckBox_armed_gr3
        '
        Me.CheckBox_armed_gr3.AutoSize = True
        Me.CheckBox_armed_gr3.Location = New System.Drawing.Point(308, 338)
        Me.CheckBox_armed_gr3.Name = "CheckBox_armed_gr3"
        Me.CheckBox_armed_gr3.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_armed_gr3.TabIndex = 80
        Me.CheckBox_armed_gr3.Text = "3"
        Me.CheckBox_armed_gr3.UseVisualStyleBackColor = True
        '
        'CheckBox_armed_gr2
        '
        Me.CheckBox_armed_gr2.AutoSize = True
        Me.CheckBox_armed_gr2.Location = New System.Drawing.Point(270, 338)
        Me.CheckBox_armed_gr2.Name = "CheckBox_armed_gr2"
        Me.CheckBox_armed_gr2.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_armed_gr2.TabIndex = 78
        Me.CheckBox_armed_gr2.Text = "2"
        Me.CheckBox_armed_gr2.UseVisualStyleBackColor = True
        '
        'CheckBox_armed_gr1
        '
        Me.CheckBox_armed_gr1.AutoSize = True
        Me.CheckBox_armed_gr1.Location = New System.Drawing.Point(RADIO_9_10_T_NAGREV_W, 338)
        Me.CheckBox_armed_gr1.Name = "CheckBox_armed_gr1"
        Me.CheckBox_armed_gr1.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_armed_gr1.TabIndex = 76
        Me.CheckBox_armed_gr1.Text = "1"
        Me.CheckBox_armed_gr1.UseVisualStyleBackColor = True
        '
        'Label_armed_gr
        '
        Me.Label_armed_gr.AutoSize = True
        Me.Label_armed_gr.Location = New System.Drawing.Point(41, 339)
        Me.Label_armed_gr.Name = "Label_armed_gr"
        Me.Label_armed_gr.Size = New System.Drawing.Size(RADIO_3_4_GROUP_W, 13)
        Me.Label_armed_gr.TabIndex = 75
        Me.Label_armed_gr.Text = "Текущее состояние охраны Групп:"
        '
        'CheckBox_clear_buffer
        '
        Me.CheckBox_clear_buffer.AutoSize = True
        Me.CheckBox_clear_buffer.Location = New System.Drawing.Point(TERMO_DS1820_1_EVENT, 81)
        Me.CheckBox_clear_buffer.Name = "CheckBox_clear_buffer"
        Me.CheckBox_clear_buffer.Size = New System.Drawing.Size(288, 17)
        Me.CheckBox_clear_buffer.TabIndex = 74
        Me.CheckBox_clear_buffer.Text = "очистка буфера смс-сообщений при снятии охраны"
        Me.CheckBox_clear_buffer.UseVisualStyleBackColor = True
        '
        'CheckBox_arm_wire_control
        '
        Me.CheckBox_arm_wire_control.AutoSize = True
        Me.CheckBox_arm_wire_control.Location = New System.Drawing.Point(43, 361)
        Me.CheckBox_arm_wire_control.Name = "CheckBox_arm_wire_control"
        Me.CheckBox_arm_wire_control.Size = New System.Drawing.Size(361, 17)
        Me.CheckBox_arm_wire_control.TabIndex = 73
        Me.CheckBox_arm_wire_control.Text = "оповещение о нарушенном входе в момент постановки на охрану"
        Me.CheckBox_arm_wire_control.UseVisualStyleBackColor = True
        '
        'TextBox_code
        '
        Me.TextBox_code.Location = New System.Drawing.Point(436, 13)
        Me.TextBox_code.Name = "TextBox_code"
        Me.TextBox_code.Size = New System.Drawing.Size(PIN_CODE_W2, 20)
        Me.TextBox_code.TabIndex = 72
        '
        'Label_code
        '
        Me.Label_code.AutoSize = True
        Me.Label_code.Location = New System.Drawing.Point(39, 20)
        Me.Label_code.Name = "Label_code"
        Me.Label_code.Size = New System.Drawing.Size(369, 13)
        Me.Label_code.TabIndex = 71
        Me.Label_code.Text = "Секретный код Администратора для управления прибором ( 4 цифры ):"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(OWNER8_PHONE_W1, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Общие настройки"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label_GSM_level)
        Me.TabPage2.Controls.Add(Me.Button_stop_state)
        Me.TabPage2.Controls.Add(Me.Label_input_8_state)
        Me.TabPage2.Controls.Add(Me.Label_input_7_state)
        Me.TabPage2.Controls.Add(Me.Label_input_6_state)
        Me.TabPage2.Controls.Add(Me.Label_input_5_state)
        Me.TabPage2.Controls.Add(Me.Label_input_4_state)
        Me.TabPage2.Controls.Add(Me.Label_input_3_state)
        Me.TabPage2.Controls.Add(Me.Label_input_2_state)
        Me.TabPage2.Controls.Add(Me.Label_input_1_state)
        Me.TabPage2.Controls.Add(Me.Label_current_data)
        Me.TabPage2.Controls.Add(Me.Label_state)
        Me.TabPage2.Controls.Add(Me.Button_get_state)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(785, 478)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Мониторинг"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label_GSM_level
        '
        Me.Label_GSM_level.AutoSize = True
        Me.Label_GSM_level.Location = New System.Drawing.Point(8, DS1820_7_8_T_NAGREV_W)
        Me.Label_GSM_level.Name = "Label_GSM_level"
        Me.Label_GSM_level.Size = New System.Drawing.Size(81, 13)
        Me.Label_GSM_level.TabIndex = IButton_max
        Me.Label_GSM_level.Text = "Уровень GSM:"
        '
        'Button_stop_state
        '
        Me.Button_stop_state.Enabled = False
        Me.Button_stop_state.Location = New System.Drawing.Point(RADIO_LOOP, 6)
        Me.Button_stop_state.Name = "Button_stop_state"
        Me.Button_stop_state.Size = New System.Drawing.Size(73, 25)
        Me.Button_stop_state.TabIndex = 11
        Me.Button_stop_state.Text = "Стоп"
        Me.Button_stop_state.UseVisualStyleBackColor = True
        '
        'Label_input_8_state
        '
        Me.Label_input_8_state.AutoSize = True
        Me.Label_input_8_state.Location = New System.Drawing.Point(IButton_max, 199)
        Me.Label_input_8_state.Name = "Label_input_8_state"
        Me.Label_input_8_state.Size = New System.Drawing.Size(43, 13)
        Me.Label_input_8_state.TabIndex = devision
        Me.Label_input_8_state.Text = "Вход-8:"
        '
        'Label_input_7_state
        '
        Me.Label_input_7_state.AutoSize = True
        Me.Label_input_7_state.Location = New System.Drawing.Point(IButton_max, DS1820_7_8_GROUP_W)
        Me.Label_input_7_state.Name = "Label_input_7_state"
        Me.Label_input_7_state.Size = New System.Drawing.Size(43, 13)
        Me.Label_input_7_state.TabIndex = 9
        Me.Label_input_7_state.Text = "Вход-7:"
        '
        'Label_input_6_state
        '
        Me.Label_input_6_state.AutoSize = True
        Me.Label_input_6_state.Location = New System.Drawing.Point(IButton_max, 155)
        Me.Label_input_6_state.Name = "Label_input_6_state"
        Me.Label_input_6_state.Size = New System.Drawing.Size(43, 13)
        Me.Label_input_6_state.TabIndex = 8
        Me.Label_input_6_state.Text = "Вход-6:"
        '
        'Label_input_5_state
        '
        Me.Label_input_5_state.AutoSize = True
        Me.Label_input_5_state.Location = New System.Drawing.Point(IButton_max, IBUTTON_1_W2)
        Me.Label_input_5_state.Name = "Label_input_5_state"
        Me.Label_input_5_state.Size = New System.Drawing.Size(43, 13)
        Me.Label_input_5_state.TabIndex = 7
        Me.Label_input_5_state.Text = "Вход-5:"
        '
        'Label_input_4_state
        '
        Me.Label_input_4_state.AutoSize = True
        Me.Label_input_4_state.Location = New System.Drawing.Point(IButton_max, 110)
        Me.Label_input_4_state.Name = "Label_input_4_state"
        Me.Label_input_4_state.Size = New System.Drawing.Size(43, 13)
        Me.Label_input_4_state.TabIndex = 6
        Me.Label_input_4_state.Text = "Вход-4:"
        '
        'Label_input_3_state
        '
        Me.Label_input_3_state.AutoSize = True
        Me.Label_input_3_state.Location = New System.Drawing.Point(IButton_max, OWNER_7_8_GROUP_W)
        Me.Label_input_3_state.Name = "Label_input_3_state"
        Me.Label_input_3_state.Size = New System.Drawing.Size(43, 13)
        Me.Label_input_3_state.TabIndex = 5
        Me.Label_input_3_state.Text = "Вход-3:"
        '
        'Label_input_2_state
        '
        Me.Label_input_2_state.AutoSize = True
        Me.Label_input_2_state.Location = New System.Drawing.Point(IButton_max, PIN_CODE_W2)
        Me.Label_input_2_state.Name = "Label_input_2_state"
        Me.Label_input_2_state.Size = New System.Drawing.Size(43, 13)
        Me.Label_input_2_state.TabIndex = 4
        Me.Label_input_2_state.Text = "Вход-2:"
        '
        'Label_input_1_state
        '
        Me.Label_input_1_state.AutoSize = True
        Me.Label_input_1_state.Location = New System.Drawing.Point(IButton_max, 44)
        Me.Label_input_1_state.Name = "Label_input_1_state"
        Me.Label_input_1_state.Size = New System.Drawing.Size(43, 13)
        Me.Label_input_1_state.TabIndex = 3
        Me.Label_input_1_state.Text = "Вход-1:"
        '
        'Label_current_data
        '
        Me.Label_current_data.AutoSize = True
        Me.Label_current_data.Location = New System.Drawing.Point(535, IButton_max)
        Me.Label_current_data.Name = "Label_current_data"
        Me.Label_current_data.Size = New System.Drawing.Size(16, 13)
        Me.Label_current_data.TabIndex = 2
        Me.Label_current_data.Text = "..."
        Me.Label_current_data.Visible = False
        '
        'Label_state
        '
        Me.Label_state.AutoSize = True
        Me.Label_state.Location = New System.Drawing.Point(513, IButton_max)
        Me.Label_state.Name = "Label_state"
        Me.Label_state.Size = New System.Drawing.Size(16, 13)
        Me.Label_state.TabIndex = 1
        Me.Label_state.Text = "..."
        Me.Label_state.Visible = False
        '
        'Button_get_state
        '
        Me.Button_get_state.Enabled = False
        Me.Button_get_state.Location = New System.Drawing.Point(15, 6)
        Me.Button_get_state.Name = "Button_get_state"
        Me.Button_get_state.Size = New System.Drawing.Size(OUTPUT_STATE_W, 25)
        Me.Button_get_state.TabIndex = 0
        Me.Button_get_state.Text = "Старт"
        Me.Button_get_state.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label_path)
        Me.TabPage3.Controls.Add(Me.Button_stop)
        Me.TabPage3.Controls.Add(Me.Button_start)
        Me.TabPage3.Controls.Add(Me.RichTextBox1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(785, 478)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Логирование"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label_path
        '
        Me.Label_path.AutoSize = True
        Me.Label_path.Location = New System.Drawing.Point(ANSWER_ARM_PARAMETER_W, 20)
        Me.Label_path.Name = "Label_path"
        Me.Label_path.Size = New System.Drawing.Size(TAMPER_KB1_NORMA_EVENT, 13)
        Me.Label_path.TabIndex = 6
        Me.Label_path.Text = "Path"
        Me.Label_path.Visible = False
        '
        'Button_stop
        '
        Me.Button_stop.Enabled = False
        Me.Button_stop.Location = New System.Drawing.Point(94, 14)
        Me.Button_stop.Name = "Button_stop"
        Me.Button_stop.Size = New System.Drawing.Size(73, 25)
        Me.Button_stop.TabIndex = 2
        Me.Button_stop.Text = "Стоп"
        Me.Button_stop.UseVisualStyleBackColor = True
        '
        'Button_start
        '
        Me.Button_start.Enabled = False
        Me.Button_start.Location = New System.Drawing.Point(15, 14)
        Me.Button_start.Name = "Button_start"
        Me.Button_start.Size = New System.Drawing.Size(73, 25)
        Me.Button_start.TabIndex = 1
        Me.Button_start.Text = "Старт"
        Me.Button_start.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(5, 45)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(773, 423)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = ""
        '
        'Button_exit
        '
        Me.Button_exit.Location = New System.Drawing.Point(696, 3)
        Me.Button_exit.Name = "Button_exit"
        Me.Button_exit.Size = New System.Drawing.Size(93, 25)
        Me.Button_exit.TabIndex = 3
        Me.Button_exit.Text = "Выход"
        Me.Button_exit.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(161, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Выберите СОМ-порт прибора: "
        '
        'Label_version
        '
        Me.Label_version.AutoSize = True
        Me.Label_version.Location = New System.Drawing.Point(RADIO_9_10_PARAMETER_W, DISARMED_EVENT)
        Me.Label_version.Name = "Label_version"
        Me.Label_version.Size = New System.Drawing.Size(16, 13)
        Me.Label_version.TabIndex = 5
        Me.Label_version.Text = "..."
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(15, DISARMED_EVENT)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(128, 13)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Выберите тип прибора: "
        '
        'ComboBox_device_type
        '
        Me.ComboBox_device_type.FormattingEnabled = True
        Me.ComboBox_device_type.Items.AddRange(New Object() {"MIDALIO-PRO", "MIDALIO-U2"})
        Me.ComboBox_device_type.Location = New System.Drawing.Point(149, 30)
        Me.ComboBox_device_type.Name = "ComboBox_device_type"
        Me.ComboBox_device_type.Size = New System.Drawing.Size(93, 21)
        Me.ComboBox_device_type.TabIndex = 7
        '
        'Form_main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(797, 559)
        Me.Controls.Add(Me.ComboBox_device_type)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label_version)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button_exit)
        Me.Controls.Add(Me.TabControl_main)
        Me.Controls.Add(Me.Button_open_port)
        Me.Controls.Add(Me.ComboBox_port)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_main"
        Me.Text = "Конфигуратор для MIDALIO-PRO и MIDALIO-U2"
        Me.TabControl_main.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabControl_config.ResumeLayout(False)
        Me.TabPage_input.ResumeLayout(False)
        Me.TabPage_input.PerformLayout()
        Me.TabPage_owner.ResumeLayout(False)
        Me.TabPage_owner.PerformLayout()
        Me.TabPage_output.ResumeLayout(False)
        Me.TabPage_output.PerformLayout()
        Me.TabPage_IButton.ResumeLayout(False)
        Me.TabPage_IButton.PerformLayout()
        Me.TabPage_radio.ResumeLayout(False)
        Me.TabPage_radio.PerformLayout()
        Me.TabPage_DS1820.ResumeLayout(False)
        Me.TabPage_DS1820.PerformLayout()
        Me.TabPage_GPRS.ResumeLayout(False)
        Me.TabPage_GPRS.PerformLayout()
        Me.TabPage_start.ResumeLayout(False)
        Me.TabPage_start.PerformLayout()
        Me.TabPage_common.ResumeLayout(False)
        Me.TabPage_common.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

Partial Public Class Form_main
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.CheckBox_vxod_silent.Size = New System.Drawing.Size(143, 17)
        Me.CheckBox_vxod_silent.TabIndex = 24
        Me.CheckBox_vxod_silent.Text = "режим входа ""ТИХИЙ"""
        Me.CheckBox_vxod_silent.UseVisualStyleBackColor = True
        '
        'CheckBox_vxod_gr8
        '
        Me.CheckBox_vxod_gr8.AutoSize = True
        Me.CheckBox_vxod_gr8.Location = New System.Drawing.Point(313, 202)
        Me.CheckBox_vxod_gr8.Name = "CheckBox_vxod_gr8"
        Me.CheckBox_vxod_gr8.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_vxod_gr8.TabIndex = 23
        Me.CheckBox_vxod_gr8.Text = "8"
        Me.CheckBox_vxod_gr8.UseVisualStyleBackColor = True
        '
        'CheckBox_vxod_gr7
        '
        Me.CheckBox_vxod_gr7.AutoSize = True
        Me.CheckBox_vxod_gr7.Location = New System.Drawing.Point(275, 202)
        Me.CheckBox_vxod_gr7.Name = "CheckBox_vxod_gr7"
        Me.CheckBox_vxod_gr7.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_vxod_gr7.TabIndex = 22
        Me.CheckBox_vxod_gr7.Text = "7"
        Me.CheckBox_vxod_gr7.UseVisualStyleBackColor = True
        '
        'CheckBox_vxod_gr6
        '
        Me.CheckBox_vxod_gr6.AutoSize = True
        Me.CheckBox_vxod_gr6.Location = New System.Drawing.Point(237, 202)
        Me.CheckBox_vxod_gr6.Name = "CheckBox_vxod_gr6"
        Me.CheckBox_vxod_gr6.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_vxod_gr6.TabIndex = 21
        Me.CheckBox_vxod_gr6.Text = "6"
        Me.CheckBox_vxod_gr6.UseVisualStyleBackColor = True
        '
        'CheckBox_vxod_gr5
        '
        Me.CheckBox_vxod_gr5.AutoSize = True
        Me.CheckBox_vxod_gr5.Location = New System.Drawing.Point(199, 202)
        Me.CheckBox_vxod_gr5.Name = "CheckBox_vxod_gr5"
        Me.CheckBox_vxod_gr5.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_vxod_gr5.TabIndex = 20
        Me.CheckBox_vxod_gr5.Text = "5"
        Me.CheckBox_vxod_gr5.UseVisualStyleBackColor = True
        '
        'CheckBox_vxod_gr4
        '
        Me.CheckBox_vxod_gr4.AutoSize = True
        Me.CheckBox_vxod_gr4.Location = New System.Drawing.Point(161, 202)
        Me.CheckBox_vxod_gr4.Name = "CheckBox_vxod_gr4"
        Me.CheckBox_vxod_gr4.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_vxod_gr4.TabIndex = Balance_len
        Me.CheckBox_vxod_gr4.Text = "4"
        Me.CheckBox_vxod_gr4.UseVisualStyleBackColor = True
        '
        'CheckBox_vxod_gr3
        '
        Me.CheckBox_vxod_gr3.AutoSize = True
        Me.CheckBox_vxod_gr3.Location = New System.Drawing.Point(123, 202)
        Me.CheckBox_vxod_gr3.Name = "CheckBox_vxod_gr3"
        Me.CheckBox_vxod_gr3.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_vxod_gr3.TabIndex = 18
        Me.CheckBox_vxod_gr3.Text = "3"
        Me.CheckBox_vxod_gr3.UseVisualStyleBackColor = True
        '
        'CheckBox_vxod_gr2
        '
        Me.CheckBox_vxod_gr2.AutoSize = True
        Me.CheckBox_vxod_gr2.Location = New System.Drawing.Point(OWNER_1_2_GROUP_W, 202)
        Me.CheckBox_vxod_gr2.Name = "CheckBox_vxod_gr2"
        Me.CheckBox_vxod_gr2.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_vxod_gr2.TabIndex = 17
        Me.CheckBox_vxod_gr2.Text = "2"
        Me.CheckBox_vxod_gr2.UseVisualStyleBackColor = True
        '
        'CheckBox_vxod_gr1
        '
        Me.CheckBox_vxod_gr1.AutoSize = True
        Me.CheckBox_vxod_gr1.Location = New System.Drawing.Point(47, 202)
        Me.CheckBox_vxod_gr1.Name = "CheckBox_vxod_gr1"
        Me.CheckBox_vxod_gr1.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_vxod_gr1.TabIndex = 16
        Me.CheckBox_vxod_gr1.Text = "1"
        Me.CheckBox_vxod_gr1.UseVisualStyleBackColor = True
        '
        'Label_vxod_gr
        '
        Me.Label_vxod_gr.AutoSize = True
        Me.Label_vxod_gr.Location = New System.Drawing.Point(44, RADIO_9_10_GROUP_W)
        Me.Label_vxod_gr.Name = "Label_vxod_gr"
        Me.Label_vxod_gr.Size = New System.Drawing.Size(202, 13)
        Me.Label_vxod_gr.TabIndex = 15
        Me.Label_vxod_gr.Text = "Принадлежность к охранным группам"
        '
        'Label_input
        '
        Me.Label_input.AutoSize = True
        Me.Label_input.Location = New System.Drawing.Point(OWNER8_PHONE_W1, 0)
        Me.Label_input.Name = "Label_input"
        Me.Label_input.Size = New System.Drawing.Size(30, 13)
        Me.Label_input.TabIndex = 0
        Me.Label_input.Text = "вход"
        '
        'TabPage_owner
        '
        Me.TabPage_owner.Controls.Add(Me.CheckBox_owner_sms_fraud)
        Me.TabPage_owner.Controls.Add(Me.CheckBox_owner_timeout)
        Me.TabPage_owner.Controls.Add(Me.ComboBox_owner_ring_mode)
        Me.TabPage_owner.Controls.Add(Me.CheckBox_owner_arm_callback)
        Me.TabPage_owner.Controls.Add(Me.CheckBox_owner_sms_jumming)
        Me.TabPage_owner.Controls.Add(Me.CheckBox_dtmf_owner_denied)
        Me.TabPage_owner.Controls.Add(Me.CheckBox_sms_owner_denied)
        Me.TabPage_owner.Controls.Add(Me.CheckBox_owner_sms_disarm)
        Me.TabPage_owner.Controls.Add(Me.CheckBox_owner_sms_arm)
        Me.TabPage_owner.Controls.Add(Me.CheckBox_owner_ring)
        Me.TabPage_owner.Controls.Add(Me.CheckBox_owner_sms)
        Me.TabPage_owner.Controls.Add(Me.CheckBox_owner_gr8)
        Me.TabPage_owner.Controls.Add(Me.CheckBox_owner_gr7)
        Me.TabPage_owner.Controls.Add(Me.CheckBox_owner_gr6)
        Me.TabPage_owner.Controls.Add(Me.CheckBox_owner_gr5)
        Me.TabPage_owner.Controls.Add(Me.CheckBox_owner_gr4)
        Me.TabPage_owner.Controls.Add(Me.CheckBox_owner_gr3)
        Me.TabPage_owner.Controls.Add(Me.CheckBox_owner_gr2)
        Me.TabPage_owner.Controls.Add(Me.CheckBox_owner_gr1)
        Me.TabPage_owner.Controls.Add(Me.Label_owner_gr)
        Me.TabPage_owner.Controls.Add(Me.TextBox_phone)
        Me.TabPage_owner.Controls.Add(Me.Label4)
        Me.TabPage_owner.Controls.Add(Me.Label_owner)
        Me.TabPage_owner.Location = New System.Drawing.Point(23, 4)
        Me.TabPage_owner.Name = "TabPage_owner"
        Me.TabPage_owner.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_owner.Size = New System.Drawing.Size(544, 436)
        Me.TabPage_owner.TabIndex = 1
        Me.TabPage_owner.UseVisualStyleBackColor = True
        '
        'CheckBox_owner_sms_fraud
        '
        Me.CheckBox_owner_sms_fraud.AutoSize = True
        Me.CheckBox_owner_sms_fraud.Location = New System.Drawing.Point(43, 271)
        Me.CheckBox_owner_sms_fraud.Name = "CheckBox_owner_sms_fraud"
        Me.CheckBox_owner_sms_fraud.Size = New System.Drawing.Size(310, 17)
        Me.CheckBox_owner_sms_fraud.TabIndex = 23
        Me.CheckBox_owner_sms_fraud.Text = "sms-оповещение при попытке подбора секретного кода"
        Me.CheckBox_owner_sms_fraud.UseVisualStyleBackColor = True
        '
        'CheckBox_owner_timeout
        '
        Me.CheckBox_owner_timeout.AutoSize = True
        Me.CheckBox_owner_timeout.Location = New System.Drawing.Point(295, TAMPER_220_GROUP_W)
        Me.CheckBox_owner_timeout.Name = "CheckBox_owner_timeout"
        Me.CheckBox_owner_timeout.Size = New System.Drawing.Size(RADIO_5_6_PARAMETER_W, 17)
        Me.CheckBox_owner_timeout.TabIndex = 22
        Me.CheckBox_owner_timeout.Text = "не ограничивать длительность соединения"
        Me.CheckBox_owner_timeout.UseVisualStyleBackColor = True
        Me.CheckBox_owner_timeout.Visible = False
        '
        'ComboBox_owner_ring_mode
        '
        Me.ComboBox_owner_ring_mode.FormattingEnabled = True
        Me.ComboBox_owner_ring_mode.Items.AddRange(New Object() {"автоподнятие при звонке пользователя", "вкл/выкл охраны при звонке пользователя", "вкл/выкл выхода при звонке пользователя"})
        Me.ComboBox_owner_ring_mode.Location = New System.Drawing.Point(43, DS1820_5_6_GROUP_W)
        Me.ComboBox_owner_ring_mode.Name = "ComboBox_owner_ring_mode"
        Me.ComboBox_owner_ring_mode.Size = New System.Drawing.Size(RADIO_7_8_PARAMETER_W, 21)
        Me.ComboBox_owner_ring_mode.TabIndex = 21
        '
        'CheckBox_owner_arm_callback
        '
        Me.CheckBox_owner_arm_callback.AutoSize = True
        Me.CheckBox_owner_arm_callback.Location = New System.Drawing.Point(295, TAMPER_220_GROUP_W)
        Me.CheckBox_owner_arm_callback.Name = "CheckBox_owner_arm_callback"
        Me.CheckBox_owner_arm_callback.Size = New System.Drawing.Size(200, 17)
        Me.CheckBox_owner_arm_callback.TabIndex = 20
        Me.CheckBox_owner_arm_callback.Text = "обратный звонок при ВКЛ охраны"
        Me.CheckBox_owner_arm_callback.UseVisualStyleBackColor = True
        Me.CheckBox_owner_arm_callback.Visible = False
        '
        'CheckBox_owner_sms_jumming
        '
        Me.CheckBox_owner_sms_jumming.AutoSize = True
        Me.CheckBox_owner_sms_jumming.Location = New System.Drawing.Point(43, RADIO_9_10_PARAMETER_W)
        Me.CheckBox_owner_sms_jumming.Name = "CheckBox_owner_sms_jumming"
        Me.CheckBox_owner_sms_jumming.Size = New System.Drawing.Size(342, 17)
        Me.CheckBox_owner_sms_jumming.TabIndex = Balance_len
        Me.CheckBox_owner_sms_jumming.Text = "sms-оповещение на пользователя при глушении GSM-сигнала"
        Me.CheckBox_owner_sms_jumming.UseVisualStyleBackColor = True
        '
        'CheckBox_dtmf_owner_denied
        '
        Me.CheckBox_dtmf_owner_denied.AutoSize = True
        Me.CheckBox_dtmf_owner_denied.Location = New System.Drawing.Point(43, 317)
        Me.CheckBox_dtmf_owner_denied.Name = "CheckBox_dtmf_owner_denied"
        Me.CheckBox_dtmf_owner_denied.Size = New System.Drawing.Size(RADIO_7_8_PARAMETER_W, 17)
        Me.CheckBox_dtmf_owner_denied.TabIndex = 18
        Me.CheckBox_dtmf_owner_denied.Text = "запрет пользователю на DTMF-управление"
        Me.CheckBox_dtmf_owner_denied.UseVisualStyleBackColor = True
        '
        'CheckBox_sms_owner_denied
        '
        Me.CheckBox_sms_owner_denied.AutoSize = True
        Me.CheckBox_sms_owner_denied.Location = New System.Drawing.Point(43, 294)
        Me.CheckBox_sms_owner_denied.Name = "CheckBox_sms_owner_denied"
        Me.CheckBox_sms_owner_denied.Size = New System.Drawing.Size(RADIO_15_16_T_NAGREV_W, 17)
        Me.CheckBox_sms_owner_denied.TabIndex = 17
        Me.CheckBox_sms_owner_denied.Text = "запрет пользователю на sms-управление"
        Me.CheckBox_sms_owner_denied.UseVisualStyleBackColor = True
        '
        'CheckBox_owner_sms_disarm
        '
        Me.CheckBox_owner_sms_disarm.AutoSize = True
        Me.CheckBox_owner_sms_disarm.Location = New System.Drawing.Point(43, DS1820_5_6_T_NAGREV_W)
        Me.CheckBox_owner_sms_disarm.Name = "CheckBox_owner_sms_disarm"
        Me.CheckBox_owner_sms_disarm.Size = New System.Drawing.Size(298, 17)
        Me.CheckBox_owner_sms_disarm.TabIndex = 16
        Me.CheckBox_owner_sms_disarm.Text = "sms-оповещение на пользователя при снятии охраны"
        Me.CheckBox_owner_sms_disarm.UseVisualStyleBackColor = True
        '
        'CheckBox_owner_sms_arm
        '
        Me.CheckBox_owner_sms_arm.AutoSize = True
        Me.CheckBox_owner_sms_arm.Location = New System.Drawing.Point(43, 203)
        Me.CheckBox_owner_sms_arm.Name = "CheckBox_owner_sms_arm"
        Me.CheckBox_owner_sms_arm.Size = New System.Drawing.Size(328, 17)
        Me.CheckBox_owner_sms_arm.TabIndex = 15
        Me.CheckBox_owner_sms_arm.Text = "sms-оповещение на пользователя при постановке в охрану"
        Me.CheckBox_owner_sms_arm.UseVisualStyleBackColor = True
        '
        'CheckBox_owner_ring
        '
        Me.CheckBox_owner_ring.AutoSize = True
        Me.CheckBox_owner_ring.Location = New System.Drawing.Point(43, 157)
        Me.CheckBox_owner_ring.Name = "CheckBox_owner_ring"
        Me.CheckBox_owner_ring.Size = New System.Drawing.Size(215, 17)
        Me.CheckBox_owner_ring.TabIndex = 13
        Me.CheckBox_owner_ring.Text = "звонки на пользователя при тревоге"
        Me.CheckBox_owner_ring.UseVisualStyleBackColor = True
        '
        'CheckBox_owner_sms
        '
        Me.CheckBox_owner_sms.AutoSize = True
        Me.CheckBox_owner_sms.Location = New System.Drawing.Point(43, IBUTTON_1_W3)
        Me.CheckBox_owner_sms.Name = "CheckBox_owner_sms"
        Me.CheckBox_owner_sms.Size = New System.Drawing.Size(199, 17)
        Me.CheckBox_owner_sms.TabIndex = IButton_max
        Me.CheckBox_owner_sms.Text = "sms-оповещение на пользователя"
        Me.CheckBox_owner_sms.UseVisualStyleBackColor = True
        '
        'CheckBox_owner_gr8
        '
        Me.CheckBox_owner_gr8.AutoSize = True
        Me.CheckBox_owner_gr8.Location = New System.Drawing.Point(309, DS1820_1_W3)
        Me.CheckBox_owner_gr8.Name = "CheckBox_owner_gr8"
        Me.CheckBox_owner_gr8.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_owner_gr8.TabIndex = 11
        Me.CheckBox_owner_gr8.Text = "8"
        Me.CheckBox_owner_gr8.UseVisualStyleBackColor = True
        '
        'CheckBox_owner_gr7
        '
        Me.CheckBox_owner_gr7.AutoSize = True
        Me.CheckBox_owner_gr7.Location = New System.Drawing.Point(271, DS1820_1_W3)
        Me.CheckBox_owner_gr7.Name = "CheckBox_owner_gr7"
        Me.CheckBox_owner_gr7.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_owner_gr7.TabIndex = devision
        Me.CheckBox_owner_gr7.Text = "7"
        Me.CheckBox_owner_gr7.UseVisualStyleBackColor = True
        '
        'CheckBox_owner_gr6
        '
        Me.CheckBox_owner_gr6.AutoSize = True
        Me.CheckBox_owner_gr6.Location = New System.Drawing.Point(RADIO_11_12_T_NAGREV_W, DS1820_1_W3)
        Me.CheckBox_owner_gr6.Name = "CheckBox_owner_gr6"
        Me.CheckBox_owner_gr6.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_owner_gr6.TabIndex = 9
        Me.CheckBox_owner_gr6.Text = "6"
        Me.CheckBox_owner_gr6.UseVisualStyleBackColor = True
        '
        'CheckBox_owner_gr5
        '
        Me.CheckBox_owner_gr5.AutoSize = True
        Me.CheckBox_owner_gr5.Location = New System.Drawing.Point(195, DS1820_1_W3)
        Me.CheckBox_owner_gr5.Name = "CheckBox_owner_gr5"
        Me.CheckBox_owner_gr5.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_owner_gr5.TabIndex = 8
        Me.CheckBox_owner_gr5.Text = "5"
        Me.CheckBox_owner_gr5.UseVisualStyleBackColor = True
        '
        'CheckBox_owner_gr4
        '
        Me.CheckBox_owner_gr4.AutoSize = True
        Me.CheckBox_owner_gr4.Location = New System.Drawing.Point(157, DS1820_1_W3)
        Me.CheckBox_owner_gr4.Name = "CheckBox_owner_gr4"
        Me.CheckBox_owner_gr4.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_owner_gr4.TabIndex = 7
        Me.CheckBox_owner_gr4.Text = "4"
        Me.CheckBox_owner_gr4.UseVisualStyleBackColor = True
        '
        'CheckBox_owner_gr3
        '
        Me.CheckBox_owner_gr3.AutoSize = True
        Me.CheckBox_owner_gr3.Location = New System.Drawing.Point(119, DS1820_1_W3)
        Me.CheckBox_owner_gr3.Name = "CheckBox_owner_gr3"
        Me.CheckBox_owner_gr3.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_owner_gr3.TabIndex = 6
        Me.CheckBox_owner_gr3.Text = "3"
        Me.CheckBox_owner_gr3.UseVisualStyleBackColor = True
        '
        'CheckBox_owner_gr2
        '
        Me.CheckBox_owner_gr2.AutoSize = True
        Me.CheckBox_owner_gr2.Location = New System.Drawing.Point(81, DS1820_1_W3)
        Me.CheckBox_owner_gr2.Name = "CheckBox_owner_gr2"
        Me.CheckBox_owner_gr2.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_owner_gr2.TabIndex = 5
        Me.CheckBox_owner_gr2.Text = "2"
        Me.CheckBox_owner_gr2.UseVisualStyleBackColor = True
        '
        'CheckBox_owner_gr1
        '
        Me.CheckBox_owner_gr1.AutoSize = True
        Me.CheckBox_owner_gr1.Location = New System.Drawing.Point(43, DS1820_1_W3)
        Me.CheckBox_owner_gr1.Name = "CheckBox_owner_gr1"
        Me.CheckBox_owner_gr1.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_owner_gr1.TabIndex = 4
        Me.CheckBox_owner_gr1.Text = "1"
        Me.CheckBox_owner_gr1.UseVisualStyleBackColor = True
        '
        'Label_owner_gr
        '
        Me.Label_owner_gr.AutoSize = True
        Me.Label_owner_gr.Location = New System.Drawing.Point(T_MAX, OWNER_3_4_GROUP_W)
        Me.Label_owner_gr.Name = "Label_owner_gr"
        Me.Label_owner_gr.Size = New System.Drawing.Size(375, 13)
        Me.Label_owner_gr.TabIndex = 3
        Me.Label_owner_gr.Text = "Доступ к охранным группам ( постановка/снятие охраны, оповещение )"
        '
        'TextBox_phone
        '
        Me.TextBox_phone.Location = New System.Drawing.Point(43, 46)
        Me.TextBox_phone.Name = "TextBox_phone"
        Me.TextBox_phone.Size = New System.Drawing.Size(153, 20)
        Me.TextBox_phone.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(T_MAX, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(IN_5_6_PARAMETER_W, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Номер телефона ( например, +380671234567 )"
        '
        'Label_owner
        '
        Me.Label_owner.AutoSize = True
        Me.Label_owner.Location = New System.Drawing.Point(OWNER8_PHONE_W1, 0)
        Me.Label_owner.Name = "Label_owner"
        Me.Label_owner.Size = New System.Drawing.Size(80, 13)
        Me.Label_owner.TabIndex = 0
        Me.Label_owner.Text = "Пользователь"
        '
        'TabPage_output
        '
        Me.TabPage_output.Controls.Add(Me.Label_tx_code)
        Me.TabPage_output.Controls.Add(Me.TextBox_tx_code)
        Me.TabPage_output.Controls.Add(Me.Label_wired_vxod)
        Me.TabPage_output.Controls.Add(Me.CheckBox_invert_output)
        Me.TabPage_output.Controls.Add(Me.Label_check_group)
        Me.TabPage_output.Controls.Add(Me.Label_output_group_armed)
        Me.TabPage_output.Controls.Add(Me.CheckBox_output_gr8)
        Me.TabPage_output.Controls.Add(Me.CheckBox_output_gr7)
        Me.TabPage_output.Controls.Add(Me.CheckBox_output_gr6)
        Me.TabPage_output.Controls.Add(Me.CheckBox_output_gr5)
        Me.TabPage_output.Controls.Add(Me.CheckBox_output_gr4)
        Me.TabPage_output.Controls.Add(Me.CheckBox_output_gr3)
        Me.TabPage_output.Controls.Add(Me.CheckBox_output_gr2)
        Me.TabPage_output.Controls.Add(Me.CheckBox_output_gr1)
        Me.TabPage_output.Controls.Add(Me.Label_output_group_trevoga)
        Me.TabPage_output.Controls.Add(Me.TextBox_output_len)
        Me.TabPage_output.Controls.Add(Me.Label_output_len)
        Me.TabPage_output.Controls.Add(Me.CheckBox_output_state)
        Me.TabPage_output.Controls.Add(Me.Label_output_state)
        Me.TabPage_output.Controls.Add(Me.Label_output_function)
        Me.TabPage_output.Controls.Add(Me.ComboBox_out_function)
        Me.TabPage_output.Controls.Add(Me.Label_output)
        Me.TabPage_output.Location = New System.Drawing.Point(23, 4)
        Me.TabPage_output.Name = "TabPage_output"
        Me.TabPage_output.Size = New System.Drawing.Size(544, 436)
        Me.TabPage_output.TabIndex = 2
        Me.TabPage_output.UseVisualStyleBackColor = True
        '
        'Label_tx_code
        '
        Me.Label_tx_code.AutoSize = True
        Me.Label_tx_code.Location = New System.Drawing.Point(41, 147)
        Me.Label_tx_code.Name = "Label_tx_code"
        Me.Label_tx_code.Size = New System.Drawing.Size(139, 13)
        Me.Label_tx_code.TabIndex = 117
        Me.Label_tx_code.Text = "Код радиорозетки Expert: "
        '
        'TextBox_tx_code
        '
        Me.TextBox_tx_code.Location = New System.Drawing.Point(RADIO_9_10_GROUP_W, 144)
        Me.TextBox_tx_code.Name = "TextBox_tx_code"
        Me.TextBox_tx_code.Size = New System.Drawing.Size(PIN_CODE_W2, 20)
        Me.TextBox_tx_code.TabIndex = 116
        '
        'Label_wired_vxod
        '
        Me.Label_wired_vxod.AutoSize = True
        Me.Label_wired_vxod.Location = New System.Drawing.Point(41, OWNER_1_2_GROUP_W)
        Me.Label_wired_vxod.Name = "Label_wired_vxod"
        Me.Label_wired_vxod.Size = New System.Drawing.Size(146, 13)
        Me.Label_wired_vxod.TabIndex = 115
        Me.Label_wired_vxod.Text = "Укажите проводные входа:"
        '
        'CheckBox_invert_output
        '
        Me.CheckBox_invert_output.AutoSize = True
        Me.CheckBox_invert_output.Location = New System.Drawing.Point(460, DISARMED_EVENT)
        Me.CheckBox_invert_output.Name = "CheckBox_invert_output"
        Me.CheckBox_invert_output.Size = New System.Drawing.Size(74, 17)
        Me.CheckBox_invert_output.TabIndex = 114
        Me.CheckBox_invert_output.Text = "инверсия"
        Me.CheckBox_invert_output.UseVisualStyleBackColor = True
        '
        'Label_check_group
        '
        Me.Label_check_group.AutoSize = True
        Me.Label_check_group.Location = New System.Drawing.Point(41, OWNER_1_2_GROUP_W)
        Me.Label_check_group.Name = "Label_check_group"
        Me.Label_check_group.Size = New System.Drawing.Size(94, 13)
        Me.Label_check_group.TabIndex = 113
        Me.Label_check_group.Text = "Укажите группы:"
        '
        'Label_output_group_armed
        '
        Me.Label_output_group_armed.AutoSize = True
        Me.Label_output_group_armed.Location = New System.Drawing.Point(41, OWNER_1_2_GROUP_W)
        Me.Label_output_group_armed.Name = "Label_output_group_armed"
        Me.Label_output_group_armed.Size = New System.Drawing.Size(RADIO_1_2_GROUP_W, 13)
        Me.Label_output_group_armed.TabIndex = 112
        Me.Label_output_group_armed.Text = "Включение, если в охране группы:"
        '
        'CheckBox_output_gr8
        '
        Me.CheckBox_output_gr8.AutoSize = True
        Me.CheckBox_output_gr8.Location = New System.Drawing.Point(310, DS1820_1_W2)
        Me.CheckBox_output_gr8.Name = "CheckBox_output_gr8"
        Me.CheckBox_output_gr8.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_output_gr8.TabIndex = 111
        Me.CheckBox_output_gr8.Text = "8"
        Me.CheckBox_output_gr8.UseVisualStyleBackColor = True
        '
        'CheckBox_output_gr7
        '
        Me.CheckBox_output_gr7.AutoSize = True
        Me.CheckBox_output_gr7.Location = New System.Drawing.Point(272, DS1820_1_W2)
        Me.CheckBox_output_gr7.Name = "CheckBox_output_gr7"
        Me.CheckBox_output_gr7.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_output_gr7.TabIndex = 110
        Me.CheckBox_output_gr7.Text = "7"
        Me.CheckBox_output_gr7.UseVisualStyleBackColor = True
        '
        'CheckBox_output_gr6
        '
        Me.CheckBox_output_gr6.AutoSize = True
        Me.CheckBox_output_gr6.Location = New System.Drawing.Point(RADIO_13_14_T_NAGREV_W, DS1820_1_W2)
        Me.CheckBox_output_gr6.Name = "CheckBox_output_gr6"
        Me.CheckBox_output_gr6.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_output_gr6.TabIndex = 109
        Me.CheckBox_output_gr6.Text = "6"
        Me.CheckBox_output_gr6.UseVisualStyleBackColor = True
        '
        'CheckBox_output_gr5
        '
        Me.CheckBox_output_gr5.AutoSize = True
        Me.CheckBox_output_gr5.Location = New System.Drawing.Point(196, DS1820_1_W2)
        Me.CheckBox_output_gr5.Name = "CheckBox_output_gr5"
        Me.CheckBox_output_gr5.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_output_gr5.TabIndex = 108
        Me.CheckBox_output_gr5.Text = "5"
        Me.CheckBox_output_gr5.UseVisualStyleBackColor = True
        '
        'CheckBox_output_gr4
        '
        Me.CheckBox_output_gr4.AutoSize = True
        Me.CheckBox_output_gr4.Location = New System.Drawing.Point(158, DS1820_1_W2)
        Me.CheckBox_output_gr4.Name = "CheckBox_output_gr4"
        Me.CheckBox_output_gr4.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_output_gr4.TabIndex = 107
        Me.CheckBox_output_gr4.Text = "4"
        Me.CheckBox_output_gr4.UseVisualStyleBackColor = True
        '
        'CheckBox_output_gr3
        '
        Me.CheckBox_output_gr3.AutoSize = True
        Me.CheckBox_output_gr3.Location = New System.Drawing.Point(120, DS1820_1_W2)
        Me.CheckBox_output_gr3.Name = "CheckBox_output_gr3"
        Me.CheckBox_output_gr3.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_output_gr3.TabIndex = 106
        Me.CheckBox_output_gr3.Text = "3"
        Me.CheckBox_output_gr3.UseVisualStyleBackColor = True
        '
        'CheckBox_output_gr2
        '
        Me.CheckBox_output_gr2.AutoSize = True
        Me.CheckBox_output_gr2.Location = New System.Drawing.Point(82, DS1820_1_W2)
        Me.CheckBox_output_gr2.Name = "CheckBox_output_gr2"
        Me.CheckBox_output_gr2.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_output_gr2.TabIndex = 105
        Me.CheckBox_output_gr2.Text = "2"
        Me.CheckBox_output_gr2.UseVisualStyleBackColor = True
        '
        'CheckBox_output_gr1
        '
        Me.CheckBox_output_gr1.AutoSize = True
        Me.CheckBox_output_gr1.Location = New System.Drawing.Point(44, DS1820_1_W2)
        Me.CheckBox_output_gr1.Name = "CheckBox_output_gr1"
        Me.CheckBox_output_gr1.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_output_gr1.TabIndex = 104
        Me.CheckBox_output_gr1.Text = "1"
        Me.CheckBox_output_gr1.UseVisualStyleBackColor = True
        '
        'Label_output_group_trevoga
        '
        Me.Label_output_group_trevoga.AutoSize = True
        Me.Label_output_group_trevoga.Location = New System.Drawing.Point(T_MAX, OWNER_1_2_GROUP_W)
        Me.Label_output_group_trevoga.Name = "Label_output_group_trevoga"
        Me.Label_output_group_trevoga.Size = New System.Drawing.Size(DS1820_7_8_T_NAGREV_W, 13)
        Me.Label_output_group_trevoga.TabIndex = DS1820_1_W4
        Me.Label_output_group_trevoga.Text = "Включение при тревоге датчика из группы:"
        '
        'TextBox_output_len
        '
        Me.TextBox_output_len.Location = New System.Drawing.Point(198, 55)
        Me.TextBox_output_len.Name = "TextBox_output_len"
        Me.TextBox_output_len.Size = New System.Drawing.Size(PIN_CODE_W2, 20)
        Me.TextBox_output_len.TabIndex = DS1820_1_W3
        '
        'Label_output_len
        '
        Me.Label_output_len.AutoSize = True
        Me.Label_output_len.Location = New System.Drawing.Point(T_MAX, OWNER8_PHONE_W2)
        Me.Label_output_len.Name = "Label_output_len"
        Me.Label_output_len.Size = New System.Drawing.Size(152, 13)
        Me.Label_output_len.TabIndex = DS1820_1_W2
        Me.Label_output_len.Text = "Длина импульса ( *100 мс ): "
        '
        'CheckBox_output_state
        '
        Me.CheckBox_output_state.AutoSize = True
        Me.CheckBox_output_state.Location = New System.Drawing.Point(197, 124)
        Me.CheckBox_output_state.Name = "CheckBox_output_state"
        Me.CheckBox_output_state.Size = New System.Drawing.Size(MODE_FLAGS_W, 17)
        Me.CheckBox_output_state.TabIndex = 31
        Me.CheckBox_output_state.Text = "активен"
        Me.CheckBox_output_state.UseVisualStyleBackColor = True
        '
        'Label_output_state
        '
        Me.Label_output_state.AutoSize = True
        Me.Label_output_state.Location = New System.Drawing.Point(T_MAX, 125)
        Me.Label_output_state.Name = "Label_output_state"
        Me.Label_output_state.Size = New System.Drawing.Size(151, 13)
        Me.Label_output_state.TabIndex = 30
        Me.Label_output_state.Text = "Текущее состояние выхода:"
        '
        'Label_output_function
        '
        Me.Label_output_function.AutoSize = True
        Me.Label_output_function.Location = New System.Drawing.Point(T_MAX, EXT_POWER_ON_EVENT)
        Me.Label_output_function.Name = "Label_output_function"
        Me.Label_output_function.Size = New System.Drawing.Size(114, 13)
        Me.Label_output_function.TabIndex = TAMPER_KB1_NORMA_EVENT
        Me.Label_output_function.Text = "Назначение выхода: "
        '
        'ComboBox_out_function
        '
        Me.ComboBox_out_function.FormattingEnabled = True
        Me.ComboBox_out_function.Items.AddRange(New Object() {"обычный режим", "индикатор состояния охраны ГРУПП", "импульс при постановке на охрану ГРУПП", "импульс при снятии с охраны ГРУПП", "импульс при постановке/снятии охраны ГРУПП", "обычный режим + управление звонком пользователя", "индикация текущего состояния проводных входов", "СИРЕНА", "СВЕТОДИОД"})
        Me.ComboBox_out_function.Location = New System.Drawing.Point(158, 31)
        Me.ComboBox_out_function.Name = "ComboBox_out_function"
        Me.ComboBox_out_function.Size = New System.Drawing.Size(296, 21)
        Me.ComboBox_out_function.TabIndex = TAMPER_KB1_ALARM_EVENT
        '
        'Label_output
        '
        Me.Label_output.AutoSize = True
        Me.Label_output.Location = New System.Drawing.Point(OWNER8_PHONE_W1, 0)
        Me.Label_output.Name = "Label_output"
        Me.Label_output.Size = New System.Drawing.Size(TAMPER_NORMA_EVENT, 13)
        Me.Label_output.TabIndex = 0
        Me.Label_output.Text = "выход"
        '
        'TabPage_IButton
        '
        Me.TabPage_IButton.Controls.Add(Me.CheckBox_IButton_gr8)
        Me.TabPage_IButton.Controls.Add(Me.CheckBox_IButton_gr7)
        Me.TabPage_IButton.Controls.Add(Me.CheckBox_IButton_gr6)
        Me.TabPage_IButton.Controls.Add(Me.CheckBox_IButton_gr5)
        Me.TabPage_IButton.Controls.Add(Me.CheckBox_IButton_gr4)
        Me.TabPage_IButton.Controls.Add(Me.CheckBox_IButton_gr3)
        Me.TabPage_IButton.Controls.Add(Me.CheckBox_IButton_gr2)
        Me.TabPage_IButton.Controls.Add(Me.CheckBox_IButton_gr1)
        Me.TabPage_IButton.Controls.Add(Me.Label_IButton_gr)
        Me.TabPage_IButton.Controls.Add(Me.TextBox_IButton_code)
        Me.TabPage_IButton.Controls.Add(Me.Label_IButton_code)
        Me.TabPage_IButton.Controls.Add(Me.Label_IButton)
        Me.TabPage_IButton.Location = New System.Drawing.Point(23, 4)
        Me.TabPage_IButton.Name = "TabPage_IButton"
        Me.TabPage_IButton.Size = New System.Drawing.Size(544, 436)
        Me.TabPage_IButton.TabIndex = 3
        Me.TabPage_IButton.UseVisualStyleBackColor = True
        '
        'CheckBox_IButton_gr8
        '
        Me.CheckBox_IButton_gr8.AutoSize = True
        Me.CheckBox_IButton_gr8.Location = New System.Drawing.Point(309, DS1820_1_W4)
        Me.CheckBox_IButton_gr8.Name = "CheckBox_IButton_gr8"
        Me.CheckBox_IButton_gr8.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_IButton_gr8.TabIndex = 22
        Me.CheckBox_IButton_gr8.Text = "8"
        Me.CheckBox_IButton_gr8.UseVisualStyleBackColor = True
        '
        'CheckBox_IButton_gr7
        '
        Me.CheckBox_IButton_gr7.AutoSize = True
        Me.CheckBox_IButton_gr7.Location = New System.Drawing.Point(271, DS1820_1_W4)
        Me.CheckBox_IButton_gr7.Name = "CheckBox_IButton_gr7"
        Me.CheckBox_IButton_gr7.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_IButton_gr7.TabIndex = 21
        Me.CheckBox_IButton_gr7.Text = "7"
        Me.CheckBox_IButton_gr7.UseVisualStyleBackColor = True
        '
        'CheckBox_IButton_gr6
        '
        Me.CheckBox_IButton_gr6.AutoSize = True
        Me.CheckBox_IButton_gr6.Location = New System.Drawing.Point(RADIO_11_12_T_NAGREV_W, DS1820_1_W4)
        Me.CheckBox_IButton_gr6.Name = "CheckBox_IButton_gr6"
        Me.CheckBox_IButton_gr6.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_IButton_gr6.TabIndex = 20
        Me.CheckBox_IButton_gr6.Text = "6"
        Me.CheckBox_IButton_gr6.UseVisualStyleBackColor = True
        '
        'CheckBox_IButton_gr5
        '
        Me.CheckBox_IButton_gr5.AutoSize = True
        Me.CheckBox_IButton_gr5.Location = New System.Drawing.Point(195, DS1820_1_W4)
        Me.CheckBox_IButton_gr5.Name = "CheckBox_IButton_gr5"
        Me.CheckBox_IButton_gr5.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_IButton_gr5.TabIndex = Balance_len
        Me.CheckBox_IButton_gr5.Text = "5"
        Me.CheckBox_IButton_gr5.UseVisualStyleBackColor = True
        '
        'CheckBox_IButton_gr4
        '
        Me.CheckBox_IButton_gr4.AutoSize = True
        Me.CheckBox_IButton_gr4.Location = New System.Drawing.Point(157, DS1820_1_W4)
        Me.CheckBox_IButton_gr4.Name = "CheckBox_IButton_gr4"
        Me.CheckBox_IButton_gr4.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_IButton_gr4.TabIndex = 18
        Me.CheckBox_IButton_gr4.Text = "4"
        Me.CheckBox_IButton_gr4.UseVisualStyleBackColor = True
        '
        'CheckBox_IButton_gr3
        '
        Me.CheckBox_IButton_gr3.AutoSize = True
        Me.CheckBox_IButton_gr3.Location = New System.Drawing.Point(119, DS1820_1_W4)
        Me.CheckBox_IButton_gr3.Name = "CheckBox_IButton_gr3"
        Me.CheckBox_IButton_gr3.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_IButton_gr3.TabIndex = 17
        Me.CheckBox_IButton_gr3.Text = "3"
        Me.CheckBox_IButton_gr3.UseVisualStyleBackColor = True
        '
        'CheckBox_IButton_gr2
        '
        Me.CheckBox_IButton_gr2.AutoSize = True
        Me.CheckBox_IButton_gr2.Location = New System.Drawing.Point(81, DS1820_1_W4)
        Me.CheckBox_IButton_gr2.Name = "CheckBox_IButton_gr2"
        Me.CheckBox_IButton_gr2.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_IButton_gr2.TabIndex = 16
        Me.CheckBox_IButton_gr2.Text = "2"
        Me.CheckBox_IButton_gr2.UseVisualStyleBackColor = True
        '
        'CheckBox_IButton_gr1
        '
        Me.CheckBox_IButton_gr1.AutoSize = True
        Me.CheckBox_IButton_gr1.Location = New System.Drawing.Point(43, DS1820_1_W4)
        Me.CheckBox_IButton_gr1.Name = "CheckBox_IButton_gr1"
        Me.CheckBox_IButton_gr1.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_IButton_gr1.TabIndex = 15
        Me.CheckBox_IButton_gr1.Text = "1"
        Me.CheckBox_IButton_gr1.UseVisualStyleBackColor = True
        '
        'Label_IButton_gr
        '
        Me.Label_IButton_gr.AutoSize = True
        Me.Label_IButton_gr.Location = New System.Drawing.Point(T_MAX, OWNER_5_6_GROUP_W)
        Me.Label_IButton_gr.Name = "Label_IButton_gr"
        Me.Label_IButton_gr.Size = New System.Drawing.Size(303, 13)
        Me.Label_IButton_gr.TabIndex = 14
        Me.Label_IButton_gr.Text = "Доступ к охранным группам ( постановка/снятие охраны)"
        '
        'TextBox_IButton_code
        '
        Me.TextBox_IButton_code.Location = New System.Drawing.Point(43, 47)
        Me.TextBox_IButton_code.Name = "TextBox_IButton_code"
        Me.TextBox_IButton_code.Size = New System.Drawing.Size(153, 20)
        Me.TextBox_IButton_code.TabIndex = 13
        '
        'Label_IButton_code
        '
        Me.Label_IButton_code.AutoSize = True
        Me.Label_IButton_code.Location = New System.Drawing.Point(T_MAX, 31)
        Me.Label_IButton_code.Name = "Label_IButton_code"
        Me.Label_IButton_code.Size = New System.Drawing.Size(OWNER8_PHONE_W4, 13)
        Me.Label_IButton_code.TabIndex = IButton_max
        Me.Label_IButton_code.Text = "Код ключа"
        '
        'Label_IButton
        '
        Me.Label_IButton.AutoSize = True
        Me.Label_IButton.Location = New System.Drawing.Point(OWNER8_PHONE_W1, 0)
        Me.Label_IButton.Name = "Label_IButton"
        Me.Label_IButton.Size = New System.Drawing.Size(DS1820_5_6_GROUP_W, 13)
        Me.Label_IButton.TabIndex = 0
        Me.Label_IButton.Text = "Настройки ключей Touch-Memory"
        '
        'TabPage_radio
        '
        Me.TabPage_radio.Controls.Add(Me.CheckBox_brelok_home_gr8)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_brelok_home_gr7)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_brelok_home_gr6)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_brelok_home_gr5)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_brelok_home_gr4)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_brelok_home_gr3)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_brelok_home_gr2)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_brelok_home_gr1)
        Me.TabPage_radio.Controls.Add(Me.Label_brelok_home)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_brelok_disarm_gr8)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_brelok_disarm_gr7)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_brelok_disarm_gr6)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_brelok_disarm_gr5)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_brelok_disarm_gr4)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_brelok_disarm_gr3)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_brelok_disarm_gr2)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_brelok_disarm_gr1)
        Me.TabPage_radio.Controls.Add(Me.Label_brelok_Disarm)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_brelok_arm_gr8)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_brelok_arm_gr7)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_brelok_arm_gr6)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_brelok_arm_gr5)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_brelok_arm_gr4)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_brelok_arm_gr3)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_brelok_arm_gr2)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_brelok_arm_gr1)
        Me.TabPage_radio.Controls.Add(Me.Label_brelok_Arm)
        Me.TabPage_radio.Controls.Add(Me.Label_radio_type)
        Me.TabPage_radio.Controls.Add(Me.TextBox_radio_hyst)
        Me.TabPage_radio.Controls.Add(Me.Label_radio_hyst)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_ring_radio)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_sms_radio)
        Me.TabPage_radio.Controls.Add(Me.TextBox_radio_timeout)
        Me.TabPage_radio.Controls.Add(Me.Label_radio_timeout)
        Me.TabPage_radio.Controls.Add(Me.TextBox_radio_Tn)
        Me.TabPage_radio.Controls.Add(Me.Label_radio_Tn)
        Me.TabPage_radio.Controls.Add(Me.TextBox_radio_Tmax)
        Me.TabPage_radio.Controls.Add(Me.Label_radio_Tmax)
        Me.TabPage_radio.Controls.Add(Me.TextBox_radio_Tmin)
        Me.TabPage_radio.Controls.Add(Me.Label_radio_Tmin)
        Me.TabPage_radio.Controls.Add(Me.TextBox_radio_code)
        Me.TabPage_radio.Controls.Add(Me.Label_radio_code)
        Me.TabPage_radio.Controls.Add(Me.TextBox_radio_name)
        Me.TabPage_radio.Controls.Add(Me.Label_radio_name)
        Me.TabPage_radio.Controls.Add(Me.Label_radio_delay)
        Me.TabPage_radio.Controls.Add(Me.ComboBox_radio_delay)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_radio_24h)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_radio_silent)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_radio_gr8)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_radio_gr7)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_radio_gr6)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_radio_gr5)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_radio_gr4)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_radio_gr3)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_radio_gr2)
        Me.TabPage_radio.Controls.Add(Me.CheckBox_radio_gr1)
        Me.TabPage_radio.Controls.Add(Me.Label_radio_gr)
        Me.TabPage_radio.Controls.Add(Me.Label_radio)
        Me.TabPage_radio.Location = New System.Drawing.Point(23, 4)
        Me.TabPage_radio.Name = "TabPage_radio"
        Me.TabPage_radio.Size = New System.Drawing.Size(544, 436)
        Me.TabPage_radio.TabIndex = 4
        Me.TabPage_radio.UseVisualStyleBackColor = True
        '
        'CheckBox_brelok_home_gr8
        '
        Me.CheckBox_brelok_home_gr8.AutoSize = True
        Me.CheckBox_brelok_home_gr8.Location = New System.Drawing.Point(309, 409)
        Me.CheckBox_brelok_home_gr8.Name = "CheckBox_brelok_home_gr8"
        Me.CheckBox_brelok_home_gr8.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_brelok_home_gr8.TabIndex = 139
        Me.CheckBox_brelok_home_gr8.Text = "8"
        Me.CheckBox_brelok_home_gr8.UseVisualStyleBackColor = True
        '
        'CheckBox_brelok_home_gr7
        '
        Me.CheckBox_brelok_home_gr7.AutoSize = True
        Me.CheckBox_brelok_home_gr7.Location = New System.Drawing.Point(271, 409)
        Me.CheckBox_brelok_home_gr7.Name = "CheckBox_brelok_home_gr7"
        Me.CheckBox_brelok_home_gr7.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_brelok_home_gr7.TabIndex = 138
        Me.CheckBox_brelok_home_gr7.Text = "7"
        Me.CheckBox_brelok_home_gr7.UseVisualStyleBackColor = True
        '
        'CheckBox_brelok_home_gr6
        '
        Me.CheckBox_brelok_home_gr6.AutoSize = True
        Me.CheckBox_brelok_home_gr6.Location = New System.Drawing.Point(RADIO_11_12_T_NAGREV_W, 409)
        Me.CheckBox_brelok_home_gr6.Name = "CheckBox_brelok_home_gr6"
        Me.CheckBox_brelok_home_gr6.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_brelok_home_gr6.TabIndex = 137
        Me.CheckBox_brelok_home_gr6.Text = "6"
        Me.CheckBox_brelok_home_gr6.UseVisualStyleBackColor = True
        '
        'CheckBox_brelok_home_gr5
        '
        Me.CheckBox_brelok_home_gr5.AutoSize = True
        Me.CheckBox_brelok_home_gr5.Location = New System.Drawing.Point(195, 409)
        Me.CheckBox_brelok_home_gr5.Name = "CheckBox_brelok_home_gr5"
        Me.CheckBox_brelok_home_gr5.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_brelok_home_gr5.TabIndex = 136
        Me.CheckBox_brelok_home_gr5.Text = "5"
        Me.CheckBox_brelok_home_gr5.UseVisualStyleBackColor = True
        '
        'CheckBox_brelok_home_gr4
        '
        Me.CheckBox_brelok_home_gr4.AutoSize = True
        Me.CheckBox_brelok_home_gr4.Location = New System.Drawing.Point(157, 409)
        Me.CheckBox_brelok_home_gr4.Name = "CheckBox_brelok_home_gr4"
        Me.CheckBox_brelok_home_gr4.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_brelok_home_gr4.TabIndex = 135
        Me.CheckBox_brelok_home_gr4.Text = "4"
        Me.CheckBox_brelok_home_gr4.UseVisualStyleBackColor = True
        '
        'CheckBox_brelok_home_gr3
        '
        Me.CheckBox_brelok_home_gr3.AutoSize = True
        Me.CheckBox_brelok_home_gr3.Location = New System.Drawing.Point(119, 409)
        Me.CheckBox_brelok_home_gr3.Name = "CheckBox_brelok_home_gr3"
        Me.CheckBox_brelok_home_gr3.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_brelok_home_gr3.TabIndex = IBUTTON_1_W3
        Me.CheckBox_brelok_home_gr3.Text = "3"
        Me.CheckBox_brelok_home_gr3.UseVisualStyleBackColor = True
        '
        'CheckBox_brelok_home_gr2
        '
        Me.CheckBox_brelok_home_gr2.AutoSize = True
        Me.CheckBox_brelok_home_gr2.Location = New System.Drawing.Point(81, 409)
        Me.CheckBox_brelok_home_gr2.Name = "CheckBox_brelok_home_gr2"
        Me.CheckBox_brelok_home_gr2.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_brelok_home_gr2.TabIndex = IBUTTON_1_W2
        Me.CheckBox_brelok_home_gr2.Text = "2"
        Me.CheckBox_brelok_home_gr2.UseVisualStyleBackColor = True
        '
        'CheckBox_brelok_home_gr1
        '
        Me.CheckBox_brelok_home_gr1.AutoSize = True
        Me.CheckBox_brelok_home_gr1.Location = New System.Drawing.Point(43, 409)
        Me.CheckBox_brelok_home_gr1.Name = "CheckBox_brelok_home_gr1"
        Me.CheckBox_brelok_home_gr1.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_brelok_home_gr1.TabIndex = 132
        Me.CheckBox_brelok_home_gr1.Text = "1"
        Me.CheckBox_brelok_home_gr1.UseVisualStyleBackColor = True
        '
        'Label_brelok_home
        '
        Me.Label_brelok_home.AutoSize = True
        Me.Label_brelok_home.Location = New System.Drawing.Point(T_MAX, 393)
        Me.Label_brelok_home.Name = "Label_brelok_home"
        Me.Label_brelok_home.Size = New System.Drawing.Size(317, 13)
        Me.Label_brelok_home.TabIndex = DS1820_8_W4
        Me.Label_brelok_home.Text = "Группы для постановки на охрану кнопкой брелока ""Домик"""
        '
        'CheckBox_brelok_disarm_gr8
        '
        Me.CheckBox_brelok_disarm_gr8.AutoSize = True
        Me.CheckBox_brelok_disarm_gr8.Location = New System.Drawing.Point(309, 372)
        Me.CheckBox_brelok_disarm_gr8.Name = "CheckBox_brelok_disarm_gr8"
        Me.CheckBox_brelok_disarm_gr8.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_brelok_disarm_gr8.TabIndex = DS1820_8_W3
        Me.CheckBox_brelok_disarm_gr8.Text = "8"
        Me.CheckBox_brelok_disarm_gr8.UseVisualStyleBackColor = True
        '
        'CheckBox_brelok_disarm_gr7
        '
        Me.CheckBox_brelok_disarm_gr7.AutoSize = True
        Me.CheckBox_brelok_disarm_gr7.Location = New System.Drawing.Point(271, 372)
        Me.CheckBox_brelok_disarm_gr7.Name = "CheckBox_brelok_disarm_gr7"
        Me.CheckBox_brelok_disarm_gr7.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_brelok_disarm_gr7.TabIndex = DS1820_8_W2
        Me.CheckBox_brelok_disarm_gr7.Text = "7"
        Me.CheckBox_brelok_disarm_gr7.UseVisualStyleBackColor = True
        '
        'CheckBox_brelok_disarm_gr6
        '
        Me.CheckBox_brelok_disarm_gr6.AutoSize = True
        Me.CheckBox_brelok_disarm_gr6.Location = New System.Drawing.Point(RADIO_11_12_T_NAGREV_W, 372)
        Me.CheckBox_brelok_disarm_gr6.Name = "CheckBox_brelok_disarm_gr6"
        Me.CheckBox_brelok_disarm_gr6.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_brelok_disarm_gr6.TabIndex = 128
        Me.CheckBox_brelok_disarm_gr6.Text = "6"
        Me.CheckBox_brelok_disarm_gr6.UseVisualStyleBackColor = True
        '
        'CheckBox_brelok_disarm_gr5
        '
        Me.CheckBox_brelok_disarm_gr5.AutoSize = True
        Me.CheckBox_brelok_disarm_gr5.Location = New System.Drawing.Point(195, 372)
        Me.CheckBox_brelok_disarm_gr5.Name = "CheckBox_brelok_disarm_gr5"
        Me.CheckBox_brelok_disarm_gr5.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_brelok_disarm_gr5.TabIndex = 127
        Me.CheckBox_brelok_disarm_gr5.Text = "5"
        Me.CheckBox_brelok_disarm_gr5.UseVisualStyleBackColor = True
        '
        'CheckBox_brelok_disarm_gr4
        '
        Me.CheckBox_brelok_disarm_gr4.AutoSize = True
        Me.CheckBox_brelok_disarm_gr4.Location = New System.Drawing.Point(157, 372)
        Me.CheckBox_brelok_disarm_gr4.Name = "CheckBox_brelok_disarm_gr4"
        Me.CheckBox_brelok_disarm_gr4.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_brelok_disarm_gr4.TabIndex = 126
        Me.CheckBox_brelok_disarm_gr4.Text = "4"
        Me.CheckBox_brelok_disarm_gr4.UseVisualStyleBackColor = True
        '
        'CheckBox_brelok_disarm_gr3
        '
        Me.CheckBox_brelok_disarm_gr3.AutoSize = True
        Me.CheckBox_brelok_disarm_gr3.Location = New System.Drawing.Point(119, 372)
        Me.CheckBox_brelok_disarm_gr3.Name = "CheckBox_brelok_disarm_gr3"
        Me.CheckBox_brelok_disarm_gr3.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_brelok_disarm_gr3.TabIndex = 125
        Me.CheckBox_brelok_disarm_gr3.Text = "3"
        Me.CheckBox_brelok_disarm_gr3.UseVisualStyleBackColor = True
        '
        'CheckBox_brelok_disarm_gr2
        '
        Me.CheckBox_brelok_disarm_gr2.AutoSize = True
        Me.CheckBox_brelok_disarm_gr2.Location = New System.Drawing.Point(81, 372)
        Me.CheckBox_brelok_disarm_gr2.Name = "CheckBox_brelok_disarm_gr2"
        Me.CheckBox_brelok_disarm_gr2.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_brelok_disarm_gr2.TabIndex = 124
        Me.CheckBox_brelok_disarm_gr2.Text = "2"
        Me.CheckBox_brelok_disarm_gr2.UseVisualStyleBackColor = True
        '
        'CheckBox_brelok_disarm_gr1
        '
        Me.CheckBox_brelok_disarm_gr1.AutoSize = True
        Me.CheckBox_brelok_disarm_gr1.Location = New System.Drawing.Point(43, 372)
        Me.CheckBox_brelok_disarm_gr1.Name = "CheckBox_brelok_disarm_gr1"
        Me.CheckBox_brelok_disarm_gr1.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_brelok_disarm_gr1.TabIndex = 123
        Me.CheckBox_brelok_disarm_gr1.Text = "1"
        Me.CheckBox_brelok_disarm_gr1.UseVisualStyleBackColor = True
        '
        'Label_brelok_Disarm
        '
        Me.Label_brelok_Disarm.AutoSize = True
        Me.Label_brelok_Disarm.Location = New System.Drawing.Point(T_MAX, 356)
        Me.Label_brelok_Disarm.Name = "Label_brelok_Disarm"
        Me.Label_brelok_Disarm.Size = New System.Drawing.Size(342, 13)
        Me.Label_brelok_Disarm.TabIndex = 122
        Me.Label_brelok_Disarm.Text = "Группы для снятия с охраны кнопкой брелока ""Открытый замок"""
        '
        'CheckBox_brelok_arm_gr8
        '
        Me.CheckBox_brelok_arm_gr8.AutoSize = True
        Me.CheckBox_brelok_arm_gr8.Location = New System.Drawing.Point(309, 338)
        Me.CheckBox_brelok_arm_gr8.Name = "CheckBox_brelok_arm_gr8"
        Me.CheckBox_brelok_arm_gr8.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_brelok_arm_gr8.TabIndex = 121
    End Sub
End Class

Partial Class Form_main
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.CheckBox_brelok_arm_gr8.Text = "8"
        Me.CheckBox_brelok_arm_gr8.UseVisualStyleBackColor = True
        Me.CheckBox_brelok_arm_gr7.AutoSize = True
        Me.CheckBox_brelok_arm_gr7.Location = New System.Drawing.Point(271, 338)
        Me.CheckBox_brelok_arm_gr7.Name = "CheckBox_brelok_arm_gr7"
        Me.CheckBox_brelok_arm_gr7.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_brelok_arm_gr7.TabIndex = 120
        Me.CheckBox_brelok_arm_gr7.Text = "7"
        Me.CheckBox_brelok_arm_gr7.UseVisualStyleBackColor = True
        Me.CheckBox_brelok_arm_gr6.AutoSize = True
        Me.CheckBox_brelok_arm_gr6.Location = New System.Drawing.Point(RADIO_11_12_T_NAGREV_W, 338)
        Me.CheckBox_brelok_arm_gr6.Name = "CheckBox_brelok_arm_gr6"
        Me.CheckBox_brelok_arm_gr6.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_brelok_arm_gr6.TabIndex = 119
        Me.CheckBox_brelok_arm_gr6.Text = "6"
        Me.CheckBox_brelok_arm_gr6.UseVisualStyleBackColor = True
        Me.CheckBox_brelok_arm_gr5.AutoSize = True
        Me.CheckBox_brelok_arm_gr5.Location = New System.Drawing.Point(195, 338)
        Me.CheckBox_brelok_arm_gr5.Name = "CheckBox_brelok_arm_gr5"
        Me.CheckBox_brelok_arm_gr5.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_brelok_arm_gr5.TabIndex = 118
        Me.CheckBox_brelok_arm_gr5.Text = "5"
        Me.CheckBox_brelok_arm_gr5.UseVisualStyleBackColor = True
        Me.CheckBox_brelok_arm_gr4.AutoSize = True
        Me.CheckBox_brelok_arm_gr4.Location = New System.Drawing.Point(157, 338)
        Me.CheckBox_brelok_arm_gr4.Name = "CheckBox_brelok_arm_gr4"
        Me.CheckBox_brelok_arm_gr4.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_brelok_arm_gr4.TabIndex = 117
        Me.CheckBox_brelok_arm_gr4.Text = "4"
        Me.CheckBox_brelok_arm_gr4.UseVisualStyleBackColor = True
        Me.CheckBox_brelok_arm_gr3.AutoSize = True
        Me.CheckBox_brelok_arm_gr3.Location = New System.Drawing.Point(119, 338)
        Me.CheckBox_brelok_arm_gr3.Name = "CheckBox_brelok_arm_gr3"
        Me.CheckBox_brelok_arm_gr3.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_brelok_arm_gr3.TabIndex = 116
        Me.CheckBox_brelok_arm_gr3.Text = "3"
        Me.CheckBox_brelok_arm_gr3.UseVisualStyleBackColor = True
        Me.CheckBox_brelok_arm_gr2.AutoSize = True
        Me.CheckBox_brelok_arm_gr2.Location = New System.Drawing.Point(81, 338)
        Me.CheckBox_brelok_arm_gr2.Name = "CheckBox_brelok_arm_gr2"
        Me.CheckBox_brelok_arm_gr2.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_brelok_arm_gr2.TabIndex = 115
        Me.CheckBox_brelok_arm_gr2.Text = "2"
        Me.CheckBox_brelok_arm_gr2.UseVisualStyleBackColor = True
        Me.CheckBox_brelok_arm_gr1.AutoSize = True
        Me.CheckBox_brelok_arm_gr1.Location = New System.Drawing.Point(43, 338)
        Me.CheckBox_brelok_arm_gr1.Name = "CheckBox_brelok_arm_gr1"
        Me.CheckBox_brelok_arm_gr1.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_brelok_arm_gr1.TabIndex = 114
        Me.CheckBox_brelok_arm_gr1.Text = "1"
        Me.CheckBox_brelok_arm_gr1.UseVisualStyleBackColor = True
        Me.Label_brelok_Arm.AutoSize = True
        Me.Label_brelok_Arm.Location = New System.Drawing.Point(T_MAX, 322)
        Me.Label_brelok_Arm.Name = "Label_brelok_Arm"
        Me.Label_brelok_Arm.Size = New System.Drawing.Size(369, 13)
        Me.Label_brelok_Arm.TabIndex = 113
        Me.Label_brelok_Arm.Text = "Группы для постановки на охрану кнопкой брелока ""Закрытый замок"""
        Me.Label_radio_type.AutoSize = True
        Me.Label_radio_type.Location = New System.Drawing.Point(258, 27)
        Me.Label_radio_type.Name = "Label_radio_type"
        Me.Label_radio_type.Size = New System.Drawing.Size(70, 13)
        Me.Label_radio_type.TabIndex = 112
        Me.Label_radio_type.Text = "тип датчика:"
        Me.TextBox_radio_hyst.Location = New System.Drawing.Point(RADIO_7_8_GROUP_W, 295)
        Me.TextBox_radio_hyst.Name = "TextBox_radio_hyst"
        Me.TextBox_radio_hyst.Size = New System.Drawing.Size(46, 20)
        Me.TextBox_radio_hyst.TabIndex = 111
        Me.Label_radio_hyst.AutoSize = True
        Me.Label_radio_hyst.Location = New System.Drawing.Point(T_MAX, 298)
        Me.Label_radio_hyst.Name = "Label_radio_hyst"
        Me.Label_radio_hyst.Size = New System.Drawing.Size(139, 13)
        Me.Label_radio_hyst.TabIndex = 110
        Me.Label_radio_hyst.Text = "Гистерезис температуры:"
        Me.Label_radio_hyst.UseMnemonic = False
        Me.CheckBox_ring_radio.AutoSize = True
        Me.CheckBox_ring_radio.Location = New System.Drawing.Point(364, 74)
        Me.CheckBox_ring_radio.Name = "CheckBox_ring_radio"
        Me.CheckBox_ring_radio.Size = New System.Drawing.Size(OWNER8_PHONE_W7, 17)
        Me.CheckBox_ring_radio.TabIndex = 109
        Me.CheckBox_ring_radio.Text = "Звонок"
        Me.CheckBox_ring_radio.UseVisualStyleBackColor = True
        Me.CheckBox_sms_radio.AutoSize = True
        Me.CheckBox_sms_radio.Location = New System.Drawing.Point(300, 74)
        Me.CheckBox_sms_radio.Name = "CheckBox_sms_radio"
        Me.CheckBox_sms_radio.Size = New System.Drawing.Size(49, 17)
        Me.CheckBox_sms_radio.TabIndex = 108
        Me.CheckBox_sms_radio.Text = "SMS"
        Me.CheckBox_sms_radio.UseVisualStyleBackColor = True
        Me.TextBox_radio_timeout.Location = New System.Drawing.Point(300, RADIO_11_12_GROUP_W)
        Me.TextBox_radio_timeout.Name = "TextBox_radio_timeout"
        Me.TextBox_radio_timeout.Size = New System.Drawing.Size(PIN_CODE_W2, 20)
        Me.TextBox_radio_timeout.TabIndex = DS1820_1_W3
        Me.Label_radio_timeout.AutoSize = True
        Me.Label_radio_timeout.Location = New System.Drawing.Point(RADIO_15_16_T_NAGREV_W, GPRS_PERIOD_W)
        Me.Label_radio_timeout.Name = "Label_radio_timeout"
        Me.Label_radio_timeout.Size = New System.Drawing.Size(PIN_CODE_W1, 13)
        Me.Label_radio_timeout.TabIndex = DS1820_1_W2
        Me.Label_radio_timeout.Text = "Пауза ( с ): "
        Me.TextBox_radio_Tn.Location = New System.Drawing.Point(IN_7_8_PARAMETER_W, 271)
        Me.TextBox_radio_Tn.Name = "TextBox_radio_Tn"
        Me.TextBox_radio_Tn.Size = New System.Drawing.Size(46, 20)
        Me.TextBox_radio_Tn.TabIndex = 54
        Me.Label_radio_Tn.AutoSize = True
        Me.Label_radio_Tn.Location = New System.Drawing.Point(T_MAX, 274)
        Me.Label_radio_Tn.Name = "Label_radio_Tn"
        Me.Label_radio_Tn.Size = New System.Drawing.Size(197, 13)
        Me.Label_radio_Tn.TabIndex = 53
        Me.Label_radio_Tn.Text = "Температура термостатирования Тн:"
        Me.Label_radio_Tn.UseMnemonic = False
        Me.TextBox_radio_Tmax.Location = New System.Drawing.Point(DS1820_3_4_T_NAGREV_W, RADIO_3_4_PARAMETER_W)
        Me.TextBox_radio_Tmax.Name = "TextBox_radio_Tmax"
        Me.TextBox_radio_Tmax.Size = New System.Drawing.Size(46, 20)
        Me.TextBox_radio_Tmax.TabIndex = 52
        Me.Label_radio_Tmax.AutoSize = True
        Me.Label_radio_Tmax.Location = New System.Drawing.Point(T_MAX, RADIO_9_10_PARAMETER_W)
        Me.Label_radio_Tmax.Name = "Label_radio_Tmax"
        Me.Label_radio_Tmax.Size = New System.Drawing.Size(SMS_ARM_DISARM_W, 13)
        Me.Label_radio_Tmax.TabIndex = 51
        Me.Label_radio_Tmax.Text = "Температура оповещения Тмакс:"
        Me.Label_radio_Tmax.UseMnemonic = False
        Me.TextBox_radio_Tmin.Location = New System.Drawing.Point(DS1820_3_4_T_NAGREV_W, 219)
        Me.TextBox_radio_Tmin.Name = "TextBox_radio_Tmin"
        Me.TextBox_radio_Tmin.Size = New System.Drawing.Size(46, 20)
        Me.TextBox_radio_Tmin.TabIndex = 50
        Me.Label_radio_Tmin.AutoSize = True
        Me.Label_radio_Tmin.Location = New System.Drawing.Point(T_MAX, RADIO_16_W1)
        Me.Label_radio_Tmin.Name = "Label_radio_Tmin"
        Me.Label_radio_Tmin.Size = New System.Drawing.Size(IBUTTON_11_12_GROUP_W, 13)
        Me.Label_radio_Tmin.TabIndex = 49
        Me.Label_radio_Tmin.Text = "Температура оповещения Тмин:"
        Me.Label_radio_Tmin.UseMnemonic = False
        Me.TextBox_radio_code.Location = New System.Drawing.Point(148, 24)
        Me.TextBox_radio_code.Name = "TextBox_radio_code"
        Me.TextBox_radio_code.Size = New System.Drawing.Size(104, 20)
        Me.TextBox_radio_code.TabIndex = 48
        Me.Label_radio_code.AutoSize = True
        Me.Label_radio_code.Location = New System.Drawing.Point(T_MAX, 27)
        Me.Label_radio_code.Name = "Label_radio_code"
        Me.Label_radio_code.Size = New System.Drawing.Size(DS1820_1_W3, 13)
        Me.Label_radio_code.TabIndex = 47
        Me.Label_radio_code.Text = "Код радиодатчика:"
        Me.TextBox_radio_name.Location = New System.Drawing.Point(43, 72)
        Me.TextBox_radio_name.Name = "TextBox_radio_name"
        Me.TextBox_radio_name.Size = New System.Drawing.Size(DS1820_7_8_T_NAGREV_W, 20)
        Me.TextBox_radio_name.TabIndex = 46
        Me.Label_radio_name.AutoSize = True
        Me.Label_radio_name.Location = New System.Drawing.Point(T_MAX, 56)
        Me.Label_radio_name.Name = "Label_radio_name"
        Me.Label_radio_name.Size = New System.Drawing.Size(DS1820_5_6_T_NAGREV_W, 13)
        Me.Label_radio_name.TabIndex = 45
        Me.Label_radio_name.Text = "Названия радиодатчика в sms-оповещении"
        Me.Label_radio_delay.AutoSize = True
        Me.Label_radio_delay.Location = New System.Drawing.Point(T_MAX, GPRS_PERIOD_W)
        Me.Label_radio_delay.Name = "Label_radio_delay"
        Me.Label_radio_delay.Size = New System.Drawing.Size(107, 13)
        Me.Label_radio_delay.TabIndex = 44
        Me.Label_radio_delay.Text = "Задержка тревоги: "
        Me.ComboBox_radio_delay.FormattingEnabled = True
        Me.ComboBox_radio_delay.Items.AddRange(New Object() {"0 сек", "10 сек", "20 сек", "30 сек", "40 сек", "50 сек", "60 сек", "70 сек"})
        Me.ComboBox_radio_delay.Location = New System.Drawing.Point(153, RADIO_11_12_GROUP_W)
        Me.ComboBox_radio_delay.Name = "ComboBox_radio_delay"
        Me.ComboBox_radio_delay.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox_radio_delay.TabIndex = 43
        Me.CheckBox_radio_24h.AutoSize = True
        Me.CheckBox_radio_24h.Location = New System.Drawing.Point(43, IBUTTON_12_W2)
        Me.CheckBox_radio_24h.Name = "CheckBox_radio_24h"
        Me.CheckBox_radio_24h.Size = New System.Drawing.Size(DS1820_1_2_T_NAGREV_W, 17)
        Me.CheckBox_radio_24h.TabIndex = TERMO_DS1820_1_EVENT
        Me.CheckBox_radio_24h.Text = "режим датчика ""КРУГЛОСУТОЧНЫЙ"""
        Me.CheckBox_radio_24h.UseVisualStyleBackColor = True
        Me.CheckBox_radio_silent.AutoSize = True
        Me.CheckBox_radio_silent.Location = New System.Drawing.Point(43, 143)
        Me.CheckBox_radio_silent.Name = "CheckBox_radio_silent"
        Me.CheckBox_radio_silent.Size = New System.Drawing.Size(154, 17)
        Me.CheckBox_radio_silent.TabIndex = 41
        Me.CheckBox_radio_silent.Text = "режим датчика ""ТИХИЙ"""
        Me.CheckBox_radio_silent.UseVisualStyleBackColor = True
        Me.CheckBox_radio_gr8.AutoSize = True
        Me.CheckBox_radio_gr8.Location = New System.Drawing.Point(309, 119)
        Me.CheckBox_radio_gr8.Name = "CheckBox_radio_gr8"
        Me.CheckBox_radio_gr8.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_radio_gr8.TabIndex = T_MAX
        Me.CheckBox_radio_gr8.Text = "8"
        Me.CheckBox_radio_gr8.UseVisualStyleBackColor = True
        Me.CheckBox_radio_gr7.AutoSize = True
        Me.CheckBox_radio_gr7.Location = New System.Drawing.Point(271, 119)
        Me.CheckBox_radio_gr7.Name = "CheckBox_radio_gr7"
        Me.CheckBox_radio_gr7.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_radio_gr7.TabIndex = 39
        Me.CheckBox_radio_gr7.Text = "7"
        Me.CheckBox_radio_gr7.UseVisualStyleBackColor = True
        Me.CheckBox_radio_gr6.AutoSize = True
        Me.CheckBox_radio_gr6.Location = New System.Drawing.Point(RADIO_11_12_T_NAGREV_W, 119)
        Me.CheckBox_radio_gr6.Name = "CheckBox_radio_gr6"
        Me.CheckBox_radio_gr6.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_radio_gr6.TabIndex = TAMPER_NORMA_EVENT
        Me.CheckBox_radio_gr6.Text = "6"
        Me.CheckBox_radio_gr6.UseVisualStyleBackColor = True
        Me.CheckBox_radio_gr5.AutoSize = True
        Me.CheckBox_radio_gr5.Location = New System.Drawing.Point(195, 119)
        Me.CheckBox_radio_gr5.Name = "CheckBox_radio_gr5"
        Me.CheckBox_radio_gr5.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_radio_gr5.TabIndex = TAMPER_ALARM_EVENT
        Me.CheckBox_radio_gr5.Text = "5"
        Me.CheckBox_radio_gr5.UseVisualStyleBackColor = True
        Me.CheckBox_radio_gr4.AutoSize = True
        Me.CheckBox_radio_gr4.Location = New System.Drawing.Point(157, 119)
        Me.CheckBox_radio_gr4.Name = "CheckBox_radio_gr4"
        Me.CheckBox_radio_gr4.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_radio_gr4.TabIndex = MAIN_POWER_LOW_EVENT
        Me.CheckBox_radio_gr4.Text = "4"
        Me.CheckBox_radio_gr4.UseVisualStyleBackColor = True
        Me.CheckBox_radio_gr3.AutoSize = True
        Me.CheckBox_radio_gr3.Location = New System.Drawing.Point(119, 119)
        Me.CheckBox_radio_gr3.Name = "CheckBox_radio_gr3"
        Me.CheckBox_radio_gr3.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_radio_gr3.TabIndex = EXT_POWER_OFF_EVENT
        Me.CheckBox_radio_gr3.Text = "3"
        Me.CheckBox_radio_gr3.UseVisualStyleBackColor = True
        Me.CheckBox_radio_gr2.AutoSize = True
        Me.CheckBox_radio_gr2.Location = New System.Drawing.Point(81, 119)
        Me.CheckBox_radio_gr2.Name = "CheckBox_radio_gr2"
        Me.CheckBox_radio_gr2.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_radio_gr2.TabIndex = EXT_POWER_ON_EVENT
        Me.CheckBox_radio_gr2.Text = "2"
        Me.CheckBox_radio_gr2.UseVisualStyleBackColor = True
        Me.CheckBox_radio_gr1.AutoSize = True
        Me.CheckBox_radio_gr1.Location = New System.Drawing.Point(43, 119)
        Me.CheckBox_radio_gr1.Name = "CheckBox_radio_gr1"
        Me.CheckBox_radio_gr1.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_radio_gr1.TabIndex = DISARMED_EVENT
        Me.CheckBox_radio_gr1.Text = "1"
        Me.CheckBox_radio_gr1.UseVisualStyleBackColor = True
        Me.Label_radio_gr.AutoSize = True
        Me.Label_radio_gr.Location = New System.Drawing.Point(T_MAX, DS1820_1_W4)
        Me.Label_radio_gr.Name = "Label_radio_gr"
        Me.Label_radio_gr.Size = New System.Drawing.Size(202, 13)
        Me.Label_radio_gr.TabIndex = 32
        Me.Label_radio_gr.Text = "Принадлежность к охранным группам"
        Me.Label_radio.AutoSize = True
        Me.Label_radio.Location = New System.Drawing.Point(OWNER8_PHONE_W1, 0)
        Me.Label_radio.Name = "Label_radio"
        Me.Label_radio.Size = New System.Drawing.Size(TAMPER_ALARM_EVENT, 13)
        Me.Label_radio.TabIndex = 0
        Me.Label_radio.Text = "радио"
        Me.TabPage_DS1820.Controls.Add(Me.TextBox_termo_hyst)
        Me.TabPage_DS1820.Controls.Add(Me.Label_termo_hyst)
        Me.TabPage_DS1820.Controls.Add(Me.CheckBox_termo_24h)
        Me.TabPage_DS1820.Controls.Add(Me.CheckBox_termo_silent)
        Me.TabPage_DS1820.Controls.Add(Me.TextBox_termo_Tn)
        Me.TabPage_DS1820.Controls.Add(Me.Label_termo_Tn)
        Me.TabPage_DS1820.Controls.Add(Me.TextBox_termo_Tmax)
        Me.TabPage_DS1820.Controls.Add(Me.Label_termo_Tmax)
        Me.TabPage_DS1820.Controls.Add(Me.TextBox_termo_Tmin)
        Me.TabPage_DS1820.Controls.Add(Me.Label_termo_Tmin)
        Me.TabPage_DS1820.Controls.Add(Me.TextBox_termo_code)
        Me.TabPage_DS1820.Controls.Add(Me.Label_termo_code)
        Me.TabPage_DS1820.Controls.Add(Me.TextBox_termo_name)
        Me.TabPage_DS1820.Controls.Add(Me.Label_termo_name)
        Me.TabPage_DS1820.Controls.Add(Me.CheckBox_termo_gr8)
        Me.TabPage_DS1820.Controls.Add(Me.CheckBox_termo_gr7)
        Me.TabPage_DS1820.Controls.Add(Me.CheckBox_termo_gr6)
        Me.TabPage_DS1820.Controls.Add(Me.CheckBox_termo_gr5)
        Me.TabPage_DS1820.Controls.Add(Me.CheckBox_termo_gr4)
        Me.TabPage_DS1820.Controls.Add(Me.CheckBox_termo_gr3)
        Me.TabPage_DS1820.Controls.Add(Me.CheckBox_termo_gr2)
        Me.TabPage_DS1820.Controls.Add(Me.CheckBox_termo_gr1)
        Me.TabPage_DS1820.Controls.Add(Me.Label10)
        Me.TabPage_DS1820.Controls.Add(Me.Label_DS1820)
        Me.TabPage_DS1820.Location = New System.Drawing.Point(23, 4)
        Me.TabPage_DS1820.Name = "TabPage_DS1820"
        Me.TabPage_DS1820.Size = New System.Drawing.Size(544, 436)
        Me.TabPage_DS1820.TabIndex = 5
        Me.TabPage_DS1820.UseVisualStyleBackColor = True
        Me.TextBox_termo_hyst.Location = New System.Drawing.Point(RADIO_7_8_GROUP_W, 275)
        Me.TextBox_termo_hyst.Name = "TextBox_termo_hyst"
        Me.TextBox_termo_hyst.Size = New System.Drawing.Size(46, 20)
        Me.TextBox_termo_hyst.TabIndex = 113
        Me.Label_termo_hyst.AutoSize = True
        Me.Label_termo_hyst.Location = New System.Drawing.Point(T_MAX, 278)
        Me.Label_termo_hyst.Name = "Label_termo_hyst"
        Me.Label_termo_hyst.Size = New System.Drawing.Size(139, 13)
        Me.Label_termo_hyst.TabIndex = 112
        Me.Label_termo_hyst.Text = "Гистерезис температуры:"
        Me.Label_termo_hyst.UseMnemonic = False
        Me.CheckBox_termo_24h.AutoSize = True
        Me.CheckBox_termo_24h.Location = New System.Drawing.Point(43, 258)
        Me.CheckBox_termo_24h.Name = "CheckBox_termo_24h"
        Me.CheckBox_termo_24h.Size = New System.Drawing.Size(ANSWER_ARM_PARAMETER_W, 17)
        Me.CheckBox_termo_24h.TabIndex = 75
        Me.CheckBox_termo_24h.Text = """КРУГЛОСУТОЧНЫЙ"" режим"
        Me.CheckBox_termo_24h.UseVisualStyleBackColor = True
        Me.CheckBox_termo_silent.AutoSize = True
        Me.CheckBox_termo_silent.Location = New System.Drawing.Point(43, RADIO_15_16_T_NAGREV_W)
        Me.CheckBox_termo_silent.Name = "CheckBox_termo_silent"
        Me.CheckBox_termo_silent.Size = New System.Drawing.Size(111, 17)
        Me.CheckBox_termo_silent.TabIndex = 74
        Me.CheckBox_termo_silent.Text = """ТИХИЙ"" режим"
        Me.CheckBox_termo_silent.UseVisualStyleBackColor = True
        Me.TextBox_termo_Tn.Location = New System.Drawing.Point(IN_7_8_PARAMETER_W, 204)
        Me.TextBox_termo_Tn.Name = "TextBox_termo_Tn"
        Me.TextBox_termo_Tn.Size = New System.Drawing.Size(46, 20)
        Me.TextBox_termo_Tn.TabIndex = 73
        Me.Label_termo_Tn.AutoSize = True
        Me.Label_termo_Tn.Location = New System.Drawing.Point(T_MAX, 207)
        Me.Label_termo_Tn.Name = "Label_termo_Tn"
        Me.Label_termo_Tn.Size = New System.Drawing.Size(197, 13)
        Me.Label_termo_Tn.TabIndex = 72
        Me.Label_termo_Tn.Text = "Температура термостатирования Тн:"
        Me.Label_termo_Tn.UseMnemonic = False
        Me.TextBox_termo_Tmax.Location = New System.Drawing.Point(DS1820_3_4_T_NAGREV_W, TAMPER_220_GROUP_W)
        Me.TextBox_termo_Tmax.Name = "TextBox_termo_Tmax"
        Me.TextBox_termo_Tmax.Size = New System.Drawing.Size(46, 20)
        Me.TextBox_termo_Tmax.TabIndex = 71
        Me.Label_termo_Tmax.AutoSize = True
        Me.Label_termo_Tmax.Location = New System.Drawing.Point(T_MAX, ANSWER_ARM_PARAMETER_W)
        Me.Label_termo_Tmax.Name = "Label_termo_Tmax"
        Me.Label_termo_Tmax.Size = New System.Drawing.Size(SMS_ARM_DISARM_W, 13)
        Me.Label_termo_Tmax.TabIndex = 70
        Me.Label_termo_Tmax.Text = "Температура оповещения Тмакс:"
        Me.Label_termo_Tmax.UseMnemonic = False
        Me.TextBox_termo_Tmin.Location = New System.Drawing.Point(DS1820_3_4_T_NAGREV_W, 152)
        Me.TextBox_termo_Tmin.Name = "TextBox_termo_Tmin"
        Me.TextBox_termo_Tmin.Size = New System.Drawing.Size(46, 20)
        Me.TextBox_termo_Tmin.TabIndex = RADIO_1_MIN_MAX_W
        Me.Label_termo_Tmin.AutoSize = True
        Me.Label_termo_Tmin.Location = New System.Drawing.Point(T_MAX, 155)
        Me.Label_termo_Tmin.Name = "Label_termo_Tmin"
        Me.Label_termo_Tmin.Size = New System.Drawing.Size(IBUTTON_11_12_GROUP_W, 13)
        Me.Label_termo_Tmin.TabIndex = OUTPUT_STATE_W
        Me.Label_termo_Tmin.Text = "Температура оповещения Тмин:"
        Me.Label_termo_Tmin.UseMnemonic = False
        Me.TextBox_termo_code.Location = New System.Drawing.Point(148, 27)
        Me.TextBox_termo_code.Name = "TextBox_termo_code"
        Me.TextBox_termo_code.Size = New System.Drawing.Size(122, 20)
        Me.TextBox_termo_code.TabIndex = MODE_FLAGS_W
        Me.Label_termo_code.AutoSize = True
        Me.Label_termo_code.Location = New System.Drawing.Point(T_MAX, 30)
        Me.Label_termo_code.Name = "Label_termo_code"
        Me.Label_termo_code.Size = New System.Drawing.Size(DS1820_1_W4, 13)
        Me.Label_termo_code.TabIndex = PIN_CODE_W2
        Me.Label_termo_code.Text = "Код термодатчика:"
        Me.TextBox_termo_name.Location = New System.Drawing.Point(43, 75)
        Me.TextBox_termo_name.Name = "TextBox_termo_name"
        Me.TextBox_termo_name.Size = New System.Drawing.Size(DS1820_7_8_T_NAGREV_W, 20)
        Me.TextBox_termo_name.TabIndex = PIN_CODE_W1
        Me.Label_termo_name.AutoSize = True
        Me.Label_termo_name.Location = New System.Drawing.Point(T_MAX, OWNER8_PHONE_W3)
        Me.Label_termo_name.Name = "Label_termo_name"
        Me.Label_termo_name.Size = New System.Drawing.Size(DS1820_7_8_T_NAGREV_W, 13)
        Me.Label_termo_name.TabIndex = OWNER8_PHONE_W8
        Me.Label_termo_name.Text = "Названия термодатчика в sms-оповещении"
        Me.CheckBox_termo_gr8.AutoSize = True
        Me.CheckBox_termo_gr8.Location = New System.Drawing.Point(309, 122)
        Me.CheckBox_termo_gr8.Name = "CheckBox_termo_gr8"
        Me.CheckBox_termo_gr8.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_termo_gr8.TabIndex = OWNER8_PHONE_W7
        Me.CheckBox_termo_gr8.Text = "8"
        Me.CheckBox_termo_gr8.UseVisualStyleBackColor = True
        Me.CheckBox_termo_gr7.AutoSize = True
        Me.CheckBox_termo_gr7.Location = New System.Drawing.Point(271, 122)
        Me.CheckBox_termo_gr7.Name = "CheckBox_termo_gr7"
        Me.CheckBox_termo_gr7.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_termo_gr7.TabIndex = OWNER8_PHONE_W6
        Me.CheckBox_termo_gr7.Text = "7"
        Me.CheckBox_termo_gr7.UseVisualStyleBackColor = True
        Me.CheckBox_termo_gr6.AutoSize = True
        Me.CheckBox_termo_gr6.Location = New System.Drawing.Point(RADIO_11_12_T_NAGREV_W, 122)
        Me.CheckBox_termo_gr6.Name = "CheckBox_termo_gr6"
        Me.CheckBox_termo_gr6.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_termo_gr6.TabIndex = OWNER8_PHONE_W5
        Me.CheckBox_termo_gr6.Text = "6"
        Me.CheckBox_termo_gr6.UseVisualStyleBackColor = True
        Me.CheckBox_termo_gr5.AutoSize = True
        Me.CheckBox_termo_gr5.Location = New System.Drawing.Point(195, 122)
        Me.CheckBox_termo_gr5.Name = "CheckBox_termo_gr5"
        Me.CheckBox_termo_gr5.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_termo_gr5.TabIndex = OWNER8_PHONE_W4
        Me.CheckBox_termo_gr5.Text = "5"
        Me.CheckBox_termo_gr5.UseVisualStyleBackColor = True
        Me.CheckBox_termo_gr4.AutoSize = True
        Me.CheckBox_termo_gr4.Location = New System.Drawing.Point(157, 122)
        Me.CheckBox_termo_gr4.Name = "CheckBox_termo_gr4"
        Me.CheckBox_termo_gr4.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_termo_gr4.TabIndex = OWNER8_PHONE_W3
        Me.CheckBox_termo_gr4.Text = "4"
        Me.CheckBox_termo_gr4.UseVisualStyleBackColor = True
        Me.CheckBox_termo_gr3.AutoSize = True
        Me.CheckBox_termo_gr3.Location = New System.Drawing.Point(119, 122)
        Me.CheckBox_termo_gr3.Name = "CheckBox_termo_gr3"
        Me.CheckBox_termo_gr3.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_termo_gr3.TabIndex = OWNER8_PHONE_W2
        Me.CheckBox_termo_gr3.Text = "3"
        Me.CheckBox_termo_gr3.UseVisualStyleBackColor = True
        Me.CheckBox_termo_gr2.AutoSize = True
        Me.CheckBox_termo_gr2.Location = New System.Drawing.Point(81, 122)
        Me.CheckBox_termo_gr2.Name = "CheckBox_termo_gr2"
        Me.CheckBox_termo_gr2.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_termo_gr2.TabIndex = OWNER8_PHONE_W1
        Me.CheckBox_termo_gr2.Text = "2"
        Me.CheckBox_termo_gr2.UseVisualStyleBackColor = True
        Me.CheckBox_termo_gr1.AutoSize = True
        Me.CheckBox_termo_gr1.Location = New System.Drawing.Point(43, 122)
        Me.CheckBox_termo_gr1.Name = "CheckBox_termo_gr1"
        Me.CheckBox_termo_gr1.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_termo_gr1.TabIndex = 56
        Me.CheckBox_termo_gr1.Text = "1"
        Me.CheckBox_termo_gr1.UseVisualStyleBackColor = True
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(T_MAX, 106)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(202, 13)
        Me.Label10.TabIndex = 55
        Me.Label10.Text = "Принадлежность к охранным группам"
        Me.Label_DS1820.AutoSize = True
        Me.Label_DS1820.Location = New System.Drawing.Point(OWNER8_PHONE_W1, 0)
        Me.Label_DS1820.Name = "Label_DS1820"
        Me.Label_DS1820.Size = New System.Drawing.Size(TAMPER_NORMA_EVENT, 13)
        Me.Label_DS1820.TabIndex = 0
        Me.Label_DS1820.Text = "термо"
        Me.TabPage_GPRS.Controls.Add(Me.Label_ID)
        Me.TabPage_GPRS.Controls.Add(Me.TextBox_ID)
        Me.TabPage_GPRS.Controls.Add(Me.Label_port2)
        Me.TabPage_GPRS.Controls.Add(Me.TextBox_Port2)
        Me.TabPage_GPRS.Controls.Add(Me.TextBox_Server2)
        Me.TabPage_GPRS.Controls.Add(Me.Label_server2)
        Me.TabPage_GPRS.Controls.Add(Me.Label_protocol)
        Me.TabPage_GPRS.Controls.Add(Me.ComboBox_protocol)
        Me.TabPage_GPRS.Controls.Add(Me.Label_port1)
        Me.TabPage_GPRS.Controls.Add(Me.TextBox_Port1)
        Me.TabPage_GPRS.Controls.Add(Me.TextBox_Server1)
        Me.TabPage_GPRS.Controls.Add(Me.Label_server1)
        Me.TabPage_GPRS.Controls.Add(Me.Label_gprs_period)
        Me.TabPage_GPRS.Controls.Add(Me.TextBox_gprs_period)
        Me.TabPage_GPRS.Controls.Add(Me.LinkLabel_server_midalio)
        Me.TabPage_GPRS.Controls.Add(Me.CheckBox_gprs_on)
        Me.TabPage_GPRS.Controls.Add(Me.TextBox_APN)
        Me.TabPage_GPRS.Controls.Add(Me.Label_APN)
        Me.TabPage_GPRS.Controls.Add(Me.Label_GPRS)
        Me.TabPage_GPRS.Location = New System.Drawing.Point(23, 4)
        Me.TabPage_GPRS.Name = "TabPage_GPRS"
        Me.TabPage_GPRS.Size = New System.Drawing.Size(544, 436)
        Me.TabPage_GPRS.TabIndex = 6
        Me.TabPage_GPRS.UseVisualStyleBackColor = True
        Me.Label_ID.AutoSize = True
        Me.Label_ID.Location = New System.Drawing.Point(298, 236)
        Me.Label_ID.Name = "Label_ID"
        Me.Label_ID.Size = New System.Drawing.Size(18, 13)
        Me.Label_ID.TabIndex = DS1820_8_W4
        Me.Label_ID.Text = "ID"
        Me.TextBox_ID.Location = New System.Drawing.Point(294, IN_1_2_GROUP_W)
        Me.TextBox_ID.Name = "TextBox_ID"
        Me.TextBox_ID.Size = New System.Drawing.Size(PIN_CODE_W2, 20)
        Me.TextBox_ID.TabIndex = DS1820_8_W3
        Me.Label_port2.AutoSize = True
        Me.Label_port2.Location = New System.Drawing.Point(298, RADIO_7_8_GROUP_W)
        Me.Label_port2.Name = "Label_port2"
        Me.Label_port2.Size = New System.Drawing.Size(41, 13)
        Me.Label_port2.TabIndex = 83
        Me.Label_port2.Text = "Порт 2"
        Me.TextBox_Port2.Location = New System.Drawing.Point(292, 201)
        Me.TextBox_Port2.Name = "TextBox_Port2"
        Me.TextBox_Port2.Size = New System.Drawing.Size(77, 20)
        Me.TextBox_Port2.TabIndex = 82
        Me.TextBox_Server2.Location = New System.Drawing.Point(43, 201)
        Me.TextBox_Server2.Name = "TextBox_Server2"
        Me.TextBox_Server2.Size = New System.Drawing.Size(RADIO_1_2_T_NAGREV_W, 20)
        Me.TextBox_Server2.TabIndex = 81
        Me.Label_server2.AutoSize = True
        Me.Label_server2.Location = New System.Drawing.Point(T_MAX, RADIO_7_8_GROUP_W)
        Me.Label_server2.Name = "Label_server2"
        Me.Label_server2.Size = New System.Drawing.Size(RADIO_7_8_T_NAGREV_W, 13)
        Me.Label_server2.TabIndex = 80
        Me.Label_server2.Text = "Второй IP-адрес или доменное имя сервера"
        Me.Label_protocol.AutoSize = True
        Me.Label_protocol.Location = New System.Drawing.Point(43, IN_7_8_GROUP_W)
        Me.Label_protocol.Name = "Label_protocol"
        Me.Label_protocol.Size = New System.Drawing.Size(109, 13)
        Me.Label_protocol.TabIndex = 79
        Me.Label_protocol.Text = "Протокол передачи:"
        Me.ComboBox_protocol.FormattingEnabled = True
        Me.ComboBox_protocol.Items.AddRange(New Object() {"HTTP MIDALIO", "TCP MIDALIO", "TCP SurGard", "TCP test2", "UDP VPN Лунь-7Т"})
        Me.ComboBox_protocol.Location = New System.Drawing.Point(158, IN_1_2_GROUP_W)
        Me.ComboBox_protocol.Name = "ComboBox_protocol"
        Me.ComboBox_protocol.Size = New System.Drawing.Size(126, 21)
        Me.ComboBox_protocol.TabIndex = 78
        Me.Label_port1.AutoSize = True
        Me.Label_port1.Location = New System.Drawing.Point(298, 138)
        Me.Label_port1.Name = "Label_port1"
        Me.Label_port1.Size = New System.Drawing.Size(41, 13)
        Me.Label_port1.TabIndex = 77
        Me.Label_port1.Text = "Порт 1"
        Me.TextBox_Port1.Location = New System.Drawing.Point(292, 154)
        Me.TextBox_Port1.Name = "TextBox_Port1"
        Me.TextBox_Port1.Size = New System.Drawing.Size(77, 20)
        Me.TextBox_Port1.TabIndex = 76
        Me.TextBox_Server1.Location = New System.Drawing.Point(43, 154)
        Me.TextBox_Server1.Name = "TextBox_Server1"
        Me.TextBox_Server1.Size = New System.Drawing.Size(RADIO_1_2_T_NAGREV_W, 20)
        Me.TextBox_Server1.TabIndex = 75
        Me.Label_server1.AutoSize = True
        Me.Label_server1.Location = New System.Drawing.Point(T_MAX, 138)
        Me.Label_server1.Name = "Label_server1"
        Me.Label_server1.Size = New System.Drawing.Size(RADIO_15_16_T_NAGREV_W, 13)
        Me.Label_server1.TabIndex = 74
        Me.Label_server1.Text = "Первый IP-адрес или доменное имя сервера"
        Me.Label_gprs_period.AutoSize = True
        Me.Label_gprs_period.Location = New System.Drawing.Point(T_MAX, 110)
        Me.Label_gprs_period.Name = "Label_gprs_period"
        Me.Label_gprs_period.Size = New System.Drawing.Size(IN_7_8_GROUP_W, 13)
        Me.Label_gprs_period.TabIndex = 73
        Me.Label_gprs_period.Text = "Периодичность передачи данных на сервер ( м ):"
        Me.TextBox_gprs_period.Location = New System.Drawing.Point(301, 107)
        Me.TextBox_gprs_period.Name = "TextBox_gprs_period"
        Me.TextBox_gprs_period.Size = New System.Drawing.Size(OWNER8_PHONE_W3, 20)
        Me.TextBox_gprs_period.TabIndex = 72
        Me.LinkLabel_server_midalio.AutoSize = True
        Me.LinkLabel_server_midalio.Location = New System.Drawing.Point(353, 0)
        Me.LinkLabel_server_midalio.Name = "LinkLabel_server_midalio"
        Me.LinkLabel_server_midalio.Size = New System.Drawing.Size(98, 13)
        Me.LinkLabel_server_midalio.TabIndex = 71
        Me.LinkLabel_server_midalio.TabStop = True
        Me.LinkLabel_server_midalio.Text = "www.server.example"
        Me.CheckBox_gprs_on.AutoSize = True
        Me.CheckBox_gprs_on.Location = New System.Drawing.Point(43, 32)
        Me.CheckBox_gprs_on.Name = "CheckBox_gprs_on"
        Me.CheckBox_gprs_on.Size = New System.Drawing.Size(RADIO_13_14_GROUP_W, 17)
        Me.CheckBox_gprs_on.TabIndex = 70
        Me.CheckBox_gprs_on.Text = "передача данных на веб-сервер"
        Me.CheckBox_gprs_on.UseVisualStyleBackColor = True
        Me.TextBox_APN.Location = New System.Drawing.Point(43, 77)
        Me.TextBox_APN.Name = "TextBox_APN"
        Me.TextBox_APN.Size = New System.Drawing.Size(221, 20)
        Me.TextBox_APN.TabIndex = RADIO_1_MIN_MAX_W
        Me.Label_APN.AutoSize = True
        Me.Label_APN.Location = New System.Drawing.Point(T_MAX, OWNER8_PHONE_W5)
        Me.Label_APN.Name = "Label_APN"
        Me.Label_APN.Size = New System.Drawing.Size(271, 13)
        Me.Label_APN.TabIndex = OUTPUT_STATE_W
        Me.Label_APN.Text = "Точка доступа в интернет (APN) сим-карты прибора"
        Me.Label_GPRS.AutoSize = True
        Me.Label_GPRS.Location = New System.Drawing.Point(OWNER8_PHONE_W1, 0)
        Me.Label_GPRS.Name = "Label_GPRS"
        Me.Label_GPRS.Size = New System.Drawing.Size(95, 13)
        Me.Label_GPRS.TabIndex = 0
        Me.Label_GPRS.Text = "Настройки GPRS"
        Me.TabPage_start.Controls.Add(Me.Label3)
        Me.TabPage_start.Location = New System.Drawing.Point(23, 4)
        Me.TabPage_start.Name = "TabPage_start"
        Me.TabPage_start.Size = New System.Drawing.Size(544, 436)
        Me.TabPage_start.TabIndex = 7
        Me.TabPage_start.UseVisualStyleBackColor = True
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(OWNER8_PHONE_W1, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(DS1820_1_2_GROUP_W, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Выберите элемент для настроек"
        Me.TabPage_common.Controls.Add(Me.ComboBox_oxr_vxod_type)
        Me.TabPage_common.Controls.Add(Me.Label_midalio_kb_code)
        Me.TabPage_common.Controls.Add(Me.TextBox_midalio_kb_code)
        Me.TabPage_common.Controls.Add(Me.CheckBox_block_arm)
        Me.TabPage_common.Controls.Add(Me.CheckBox_arm_wireless_control)
        Me.TabPage_common.Controls.Add(Me.TextBox_force_code)
        Me.TabPage_common.Controls.Add(Me.Label_force_code)
        Me.TabPage_common.Controls.Add(Me.CheckBox_input_group8)
        Me.TabPage_common.Controls.Add(Me.CheckBox_input_group7)
        Me.TabPage_common.Controls.Add(Me.CheckBox_input_group6)
        Me.TabPage_common.Controls.Add(Me.CheckBox_input_group5)
        Me.TabPage_common.Controls.Add(Me.CheckBox_input_group4)
        Me.TabPage_common.Controls.Add(Me.CheckBox_input_group3)
        Me.TabPage_common.Controls.Add(Me.CheckBox_input_group2)
        Me.TabPage_common.Controls.Add(Me.CheckBox_input_group1)
        Me.TabPage_common.Controls.Add(Me.Label_input_group)
        Me.TabPage_common.Controls.Add(Me.CheckBox_KB_group8)
        Me.TabPage_common.Controls.Add(Me.CheckBox_KB_group7)
        Me.TabPage_common.Controls.Add(Me.CheckBox_KB_group6)
        Me.TabPage_common.Controls.Add(Me.CheckBox_KB_group5)
        Me.TabPage_common.Controls.Add(Me.CheckBox_KB_group4)
        Me.TabPage_common.Controls.Add(Me.CheckBox_KB_group3)
        Me.TabPage_common.Controls.Add(Me.CheckBox_KB_group2)
        Me.TabPage_common.Controls.Add(Me.CheckBox_KB_group1)
        Me.TabPage_common.Controls.Add(Me.Label_KB_group)
        Me.TabPage_common.Controls.Add(Me.TextBox_jumming_beep)
        Me.TabPage_common.Controls.Add(Me.Label_jumming_beep)
        Me.TabPage_common.Controls.Add(Me.Label_balance_ussd)
        Me.TabPage_common.Controls.Add(Me.Label_balance_level)
        Me.TabPage_common.Controls.Add(Me.CheckBox_dtmf_not_owner_denied)
        Me.TabPage_common.Controls.Add(Me.CheckBox_sms_not_owner_denied)
        Me.TabPage_common.Controls.Add(Me.TextBox_balance_ussd)
        Me.TabPage_common.Controls.Add(Me.TextBox_balance_level)
        Me.TabPage_common.Controls.Add(Me.TextBox_Sirena_Len)
        Me.TabPage_common.Controls.Add(Me.Label_sirena_len)
        Me.TabPage_common.Controls.Add(Me.Label_485_arm_delay)
        Me.TabPage_common.Controls.Add(Me.ComboBox_485_arm_delay)
        Me.TabPage_common.Controls.Add(Me.Label_1W_arm_delay)
        Me.TabPage_common.Controls.Add(Me.ComboBox_1W_arm_delay)
        Me.TabPage_common.Controls.Add(Me.CheckBox_arm_silent)
        Me.TabPage_common.Controls.Add(Me.CheckBox_armed_gr8)
        Me.TabPage_common.Controls.Add(Me.CheckBox_armed_gr7)
        Me.TabPage_common.Controls.Add(Me.CheckBox_armed_gr6)
        Me.TabPage_common.Controls.Add(Me.CheckBox_armed_gr5)
        Me.TabPage_common.Controls.Add(Me.CheckBox_armed_gr4)
        Me.TabPage_common.Controls.Add(Me.CheckBox_armed_gr3)
        Me.TabPage_common.Controls.Add(Me.CheckBox_armed_gr2)
        Me.TabPage_common.Controls.Add(Me.CheckBox_armed_gr1)
        Me.TabPage_common.Controls.Add(Me.Label_armed_gr)
        Me.TabPage_common.Controls.Add(Me.CheckBox_clear_buffer)
        Me.TabPage_common.Controls.Add(Me.CheckBox_arm_wire_control)
        Me.TabPage_common.Controls.Add(Me.TextBox_code)
        Me.TabPage_common.Controls.Add(Me.Label_code)
        Me.TabPage_common.Controls.Add(Me.Label2)
        Me.TabPage_common.Location = New System.Drawing.Point(23, 4)
        Me.TabPage_common.Name = "TabPage_common"
        Me.TabPage_common.Size = New System.Drawing.Size(544, 436)
        Me.TabPage_common.TabIndex = 8
        Me.TabPage_common.UseVisualStyleBackColor = True
        Me.ComboBox_oxr_vxod_type.FormattingEnabled = True
        Me.ComboBox_oxr_vxod_type.Items.AddRange(New Object() {"постановка при появлении минуса", "постановка при обрыве минуса", "импульсный режим"})
        Me.ComboBox_oxr_vxod_type.Location = New System.Drawing.Point(332, 119)
        Me.ComboBox_oxr_vxod_type.Name = "ComboBox_oxr_vxod_type"
        Me.ComboBox_oxr_vxod_type.Size = New System.Drawing.Size(205, 21)
        Me.ComboBox_oxr_vxod_type.TabIndex = DS1820_8_W3
        Me.Label_midalio_kb_code.AutoSize = True
        Me.Label_midalio_kb_code.Location = New System.Drawing.Point(41, PIN_CODE_W1)
        Me.Label_midalio_kb_code.Name = "Label_midalio_kb_code"
        Me.Label_midalio_kb_code.Size = New System.Drawing.Size(389, 13)
        Me.Label_midalio_kb_code.TabIndex = DS1820_8_W2
        Me.Label_midalio_kb_code.Text = "Секретный код исключительно для постановки/снятия охраны ( 4 цифры ):"
        Me.TextBox_midalio_kb_code.Location = New System.Drawing.Point(436, PIN_CODE_W1)
        Me.TextBox_midalio_kb_code.Name = "TextBox_midalio_kb_code"
        Me.TextBox_midalio_kb_code.Size = New System.Drawing.Size(PIN_CODE_W2, 20)
        Me.TextBox_midalio_kb_code.TabIndex = 128
        Me.CheckBox_block_arm.AutoSize = True
        Me.CheckBox_block_arm.Location = New System.Drawing.Point(43, 407)
        Me.CheckBox_block_arm.Name = "CheckBox_block_arm"
        Me.CheckBox_block_arm.Size = New System.Drawing.Size(328, 17)
        Me.CheckBox_block_arm.TabIndex = 127
        Me.CheckBox_block_arm.Text = "блокировка постановки на охрану при нарушении датчиков"
        Me.CheckBox_block_arm.UseVisualStyleBackColor = True
        Me.CheckBox_arm_wireless_control.AutoSize = True
        Me.CheckBox_arm_wireless_control.Location = New System.Drawing.Point(43, 384)
        Me.CheckBox_arm_wireless_control.Name = "CheckBox_arm_wireless_control"
        Me.CheckBox_arm_wireless_control.Size = New System.Drawing.Size(403, 17)
        Me.CheckBox_arm_wireless_control.TabIndex = 126
        Me.CheckBox_arm_wireless_control.Text = "оповещение о нарушенном радиогерконе в момент постановки на охрану"
        Me.CheckBox_arm_wireless_control.UseVisualStyleBackColor = True
        Me.TextBox_force_code.Location = New System.Drawing.Point(436, 39)
        Me.TextBox_force_code.Name = "TextBox_force_code"
        Me.TextBox_force_code.Size = New System.Drawing.Size(PIN_CODE_W2, 20)
        Me.TextBox_force_code.TabIndex = 125
        Me.Label_force_code.AutoSize = True
        Me.Label_force_code.Location = New System.Drawing.Point(T_MAX, TERMO_DS1820_1_EVENT)
        Me.Label_force_code.Name = "Label_force_code"
        Me.Label_force_code.Size = New System.Drawing.Size(383, 13)
        Me.Label_force_code.TabIndex = 124
        Me.Label_force_code.Text = "Секретный код для снятия охраны ""ПОД ПРИНУЖДЕНИЕМ"" ( 4 цифры ):"
        Me.CheckBox_input_group8.AutoSize = True
        Me.CheckBox_input_group8.Location = New System.Drawing.Point(498, 147)
        Me.CheckBox_input_group8.Name = "CheckBox_input_group8"
        Me.CheckBox_input_group8.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_input_group8.TabIndex = 123
        Me.CheckBox_input_group8.Text = "8"
        Me.CheckBox_input_group8.UseVisualStyleBackColor = True
        Me.CheckBox_input_group7.AutoSize = True
        Me.CheckBox_input_group7.Location = New System.Drawing.Point(460, 147)
        Me.CheckBox_input_group7.Name = "CheckBox_input_group7"
        Me.CheckBox_input_group7.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_input_group7.TabIndex = 122
        Me.CheckBox_input_group7.Text = "7"
        Me.CheckBox_input_group7.UseVisualStyleBackColor = True
        Me.CheckBox_input_group6.AutoSize = True
        Me.CheckBox_input_group6.Location = New System.Drawing.Point(422, 147)
        Me.CheckBox_input_group6.Name = "CheckBox_input_group6"
        Me.CheckBox_input_group6.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_input_group6.TabIndex = 121
        Me.CheckBox_input_group6.Text = "6"
        Me.CheckBox_input_group6.UseVisualStyleBackColor = True
        Me.CheckBox_input_group5.AutoSize = True
        Me.CheckBox_input_group5.Location = New System.Drawing.Point(384, 147)
        Me.CheckBox_input_group5.Name = "CheckBox_input_group5"
        Me.CheckBox_input_group5.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_input_group5.TabIndex = 120
        Me.CheckBox_input_group5.Text = "5"
        Me.CheckBox_input_group5.UseVisualStyleBackColor = True
        Me.CheckBox_input_group4.AutoSize = True
        Me.CheckBox_input_group4.Location = New System.Drawing.Point(346, 147)
        Me.CheckBox_input_group4.Name = "CheckBox_input_group4"
        Me.CheckBox_input_group4.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_input_group4.TabIndex = 119
        Me.CheckBox_input_group4.Text = "4"
        Me.CheckBox_input_group4.UseVisualStyleBackColor = True
        Me.CheckBox_input_group3.AutoSize = True
        Me.CheckBox_input_group3.Location = New System.Drawing.Point(308, 147)
        Me.CheckBox_input_group3.Name = "CheckBox_input_group3"
        Me.CheckBox_input_group3.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_input_group3.TabIndex = 118
        Me.CheckBox_input_group3.Text = "3"
        Me.CheckBox_input_group3.UseVisualStyleBackColor = True
        Me.CheckBox_input_group2.AutoSize = True
        Me.CheckBox_input_group2.Location = New System.Drawing.Point(270, 147)
        Me.CheckBox_input_group2.Name = "CheckBox_input_group2"
        Me.CheckBox_input_group2.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_input_group2.TabIndex = 117
        Me.CheckBox_input_group2.Text = "2"
        Me.CheckBox_input_group2.UseVisualStyleBackColor = True
        Me.CheckBox_input_group1.AutoSize = True
        Me.CheckBox_input_group1.Location = New System.Drawing.Point(RADIO_9_10_T_NAGREV_W, 147)
        Me.CheckBox_input_group1.Name = "CheckBox_input_group1"
        Me.CheckBox_input_group1.Size = New System.Drawing.Size(32, 17)
        Me.CheckBox_input_group1.TabIndex = 116
        Me.CheckBox_input_group1.Text = "1"
        Me.CheckBox_input_group1.UseVisualStyleBackColor = True
        Me.Label_input_group.AutoSize = True
    End Sub

End Class

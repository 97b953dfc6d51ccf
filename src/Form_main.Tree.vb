' Responds to a pick in the settings tree by switching the settings tab control to the page for
' that node's kind and loading that page's controls from the matching configuration array. The
' node's Name prefix chooses the kind: owner, tamper or power, ordinary input, output, wireless
' sensor, DS1820, IButton, GPRS or common. The node's position among its siblings, kept in the
' shared sensor field, chooses which array element is shown. The input and wireless pages also
' show or hide controls so that only those that fit the selected item are visible. The handler
' only reads owner_cfg, vxod_cfg, vyxod_cfg, radio_cfg, termo_cfg and IButton_cfg and never writes
' them back.
Partial Public Class Form_main
    Inherits System.Windows.Forms.Form

    '---------------------------------------------------------------------------------------------------------------------------
    '
    ' обработка выбора элемента дерева настроек
    '
    '---------------------------------------------------------------------------------------------------------------------------
    Private Sub TreeView_Config_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView_Config.AfterSelect
        ' Holds the eighth character of a wireless sensor code, which the radio branch uses to
        ' pick the sensor type.
        Dim tmp As String
        Try

            ' The node's Index is its 0-based place among its siblings, so sensor is 1-based and
            ' sensor - 1 indexes the config arrays. For example, the third child gives Index 2 and
            ' sensor 3, so the page caption ends in "-3" and element 2 is loaded. An Index past
            ' the end of an array throws, and the Catch below handles it.
            sensor = 1 + TreeView_Config.SelectedNode.Index
            ' Resets the page to the start tab first, so a node whose name fits none of the
            ' prefixes below, such as a category parent, leaves the start page showing.
            TabControl_config.SelectedTab = Me.TabPage_start

            ' Mid(name, 1, Len(prefix)) = prefix works as a starts-with test. A name shorter than
            ' the prefix returns the whole shorter name, so it simply fails to match.
            If (Mid(TreeView_Config.SelectedNode.Name, 1, Len("Node_owner_")) = ("Node_owner_")) Then
                'пользователи
                TabControl_config.SelectedTab = Me.TabPage_owner
                Label_owner.Text = "Настройки пользователя-" & sensor

                ' Each value is copied from the owner record into its control; this handler does
                ' not copy anything back into owner_cfg.
                TextBox_phone.Text = owner_cfg(sensor - 1).phone

                ' The eight group flags map one to one onto the eight group checkboxes, with flag
                ' 0 going to gr1.
                CheckBox_owner_gr1.Checked = owner_cfg(sensor - 1).group(0)
                CheckBox_owner_gr2.Checked = owner_cfg(sensor - 1).group(1)
                CheckBox_owner_gr3.Checked = owner_cfg(sensor - 1).group(2)
                CheckBox_owner_gr4.Checked = owner_cfg(sensor - 1).group(3)
                CheckBox_owner_gr5.Checked = owner_cfg(sensor - 1).group(4)
                CheckBox_owner_gr6.Checked = owner_cfg(sensor - 1).group(5)
                CheckBox_owner_gr7.Checked = owner_cfg(sensor - 1).group(6)
                CheckBox_owner_gr8.Checked = owner_cfg(sensor - 1).group(7)

                CheckBox_owner_sms.Checked = owner_cfg(sensor - 1).all_sms
                CheckBox_owner_ring.Checked = owner_cfg(sensor - 1).ring

                ' These three Ifs are not exclusive, so their order decides the result: answer
                ' gives index 0, both flags false give index 1, and output gives index 2. Because
                ' the output test runs last, answer = True together with output = True ends at
                ' index 2. If answer = False and output = False… no wait — if answer is True and
                ' output is False, only the first line fires and the index is 0.
                If owner_cfg(sensor - 1).answer = True Then ComboBox_owner_ring_mode.SelectedIndex = 0 'answer
                If owner_cfg(sensor - 1).output = False And owner_cfg(sensor - 1).answer = False Then ComboBox_owner_ring_mode.SelectedIndex = 1 'nc
                If owner_cfg(sensor - 1).output = True Then ComboBox_owner_ring_mode.SelectedIndex = 2 'out

                CheckBox_owner_timeout.Checked = owner_cfg(sensor - 1).timeout

                CheckBox_owner_arm_callback.Checked = owner_cfg(sensor - 1).arm_callback
                CheckBox_owner_sms_arm.Checked = owner_cfg(sensor - 1).sms_arm
                CheckBox_owner_sms_disarm.Checked = owner_cfg(sensor - 1).sms_disarm
                CheckBox_owner_sms_jumming.Checked = owner_cfg(sensor - 1).sms_jumming
                CheckBox_owner_sms_fraud.Checked = owner_cfg(sensor - 1).sms_fraud

                CheckBox_sms_owner_denied.Checked = owner_cfg(sensor - 1).sms_denied
                CheckBox_dtmf_owner_denied.Checked = owner_cfg(sensor - 1).dtmf_denied

            End If

            ' This exact-name test runs before the "Node_input_" prefix test in the Else.
            ' "Node_input_tamper" also starts with "Node_input_", so the Else keeps the tamper
            ' node out of the ordinary-input layout. Both tamper and power read vxod_cfg at the
            ' position of their own tree node.
            If (TreeView_Config.SelectedNode.Name = "Node_input_tamper") Or (TreeView_Config.SelectedNode.Name = "Node_power") Then
                '
                ' входы - тампер и питание
                '
                TabControl_config.SelectedTab = Me.TabPage_input

                If TreeView_Config.SelectedNode.Name = "Node_power" Then
                    Label_input.Text = "Настройки питания прибора"
                Else
                    Label_input.Text = "Настройки тампера прибора"
                End If

                ' Hides the controls used only by ordinary inputs: delay, silent, invert, type,
                ' mode, the normal-state event option, and the short and open-circuit 24h option.
                ' The vxod_ok and vxod_no labels and boxes are not changed here and keep the
                ' visibility set by the previous selection.
                Label_vxod_delay.Visible = False
                CheckBox_vxod_24h.Visible = False
                CheckBox_vxod_silent.Visible = False
                ComboBox_vxod_delay.Visible = False

                Label_filtr_len.Visible = True
                TextBox_filtr_len.Visible = True

                ComboBox_invert.Visible = False
                Label_invert.Visible = False

                CheckBox_vxod_norma_event.Visible = False
                CheckBox_sms_vxod.Visible = False
                CheckBox_ring_vxod.Visible = False
                Label_vxod_type.Visible = False
                Label_vxod_mode.Visible = False
                CheckBox_kz_obriv_24h.Visible = False
                ComboBox_vxod_mode.Visible = False
                ComboBox_vxod_type.Visible = False

                ' Power shows the low-level threshold, the battery filter length and the external
                ' power supply fields, and hides the timeout. Tamper does the reverse.
                If TreeView_Config.SelectedNode.Name = "Node_power" Then
                    Label_vxod_low.Visible = True
                    TextBox_vxod_low.Visible = True

                    Label_filtr_AKB_len.Visible = True
                    TextBox_filtr_AKB_len.Visible = True

                    TextBox_external_bbp.Visible = True
                    Label_external_bbp.Visible = True

                    Label_vxod_timeout.Visible = False
                    TextBox_vxod_timeout.Visible = False

                    ' The 24h, SMS and ring checkboxes were hidden a few lines above for both node
                    ' kinds. Here they are shown again for power only, so tamper never shows them.
                    CheckBox_vxod_24h.Visible = True
                    CheckBox_sms_vxod.Visible = True
                    CheckBox_ring_vxod.Visible = True

                Else
                    Label_vxod_low.Visible = False
                    TextBox_vxod_low.Visible = False

                    Label_filtr_AKB_len.Visible = False
                    TextBox_filtr_AKB_len.Visible = False

                    TextBox_external_bbp.Visible = False
                    Label_external_bbp.Visible = False

                    Label_vxod_timeout.Visible = True
                    TextBox_vxod_timeout.Visible = True
                End If

                ' vxod_low and filtr_low are loaded for tamper as well, even though their boxes
                ' are hidden. Numeric fields reach the text boxes through Visual Basic's implicit
                ' conversion to String.
                TextBox_vxod_ok.Text = vxod_cfg(sensor - 1).vxod_ok
                TextBox_vxod_no.Text = vxod_cfg(sensor - 1).vxod_no
                TextBox_vxod_low.Text = vxod_cfg(sensor - 1).vxod_low

                CheckBox_vxod_gr1.Checked = vxod_cfg(sensor - 1).group(0)
                CheckBox_vxod_gr2.Checked = vxod_cfg(sensor - 1).group(1)
                CheckBox_vxod_gr3.Checked = vxod_cfg(sensor - 1).group(2)
                CheckBox_vxod_gr4.Checked = vxod_cfg(sensor - 1).group(3)
                CheckBox_vxod_gr5.Checked = vxod_cfg(sensor - 1).group(4)
                CheckBox_vxod_gr6.Checked = vxod_cfg(sensor - 1).group(5)
                CheckBox_vxod_gr7.Checked = vxod_cfg(sensor - 1).group(6)
                CheckBox_vxod_gr8.Checked = vxod_cfg(sensor - 1).group(7)

                TextBox_vxod_timeout.Text = vxod_cfg(sensor - 1).timeout
                TextBox_filtr_len.Text = vxod_cfg(sensor - 1).filtr
                TextBox_filtr_AKB_len.Text = vxod_cfg(sensor - 1).filtr_low

                CheckBox_vxod_24h.Checked = vxod_cfg(sensor - 1)._24h
                CheckBox_sms_vxod.Checked = vxod_cfg(sensor - 1).sms
                CheckBox_ring_vxod.Checked = vxod_cfg(sensor - 1).ring

            Else
                ' Ordinary inputs make every input control visible except the low-level and
                ' power-supply fields. This undoes whatever the tamper or power layout hid
                ' earlier.
                If (Mid(TreeView_Config.SelectedNode.Name, 1, Len("Node_input_")) = ("Node_input_")) Then
                    ' входы обычные
                    TabControl_config.SelectedTab = Me.TabPage_input
                    Label_input.Text = "Настройки входа-" & sensor
                    Label_vxod_delay.Visible = True
                    CheckBox_vxod_24h.Visible = True
                    CheckBox_vxod_silent.Visible = True
                    ComboBox_vxod_delay.Visible = True
                    Label_vxod_no.Visible = True
                    Label_vxod_ok.Visible = True
                    TextBox_vxod_no.Visible = True
                    TextBox_vxod_ok.Visible = True
                    Label_vxod_low.Visible = False
                    TextBox_vxod_low.Visible = False
                    Label_filtr_len.Visible = True
                    TextBox_filtr_len.Visible = True

                    Label_filtr_AKB_len.Visible = False
                    TextBox_filtr_AKB_len.Visible = False

                    TextBox_external_bbp.Visible = False
                    Label_external_bbp.Visible = False

                    Label_vxod_timeout.Visible = True
                    TextBox_vxod_timeout.Visible = True

                    ComboBox_invert.Visible = True
                    Label_invert.Visible = True

                    CheckBox_vxod_norma_event.Visible = True
                    CheckBox_sms_vxod.Visible = True
                    CheckBox_ring_vxod.Visible = True
                    Label_vxod_type.Visible = True
                    Label_vxod_mode.Visible = True
                    ' Whether the short and open-circuit 24h checkbox shows depends on the type
                    ' combo: index 0 hides it and any other index shows it.
                    If ComboBox_vxod_type.SelectedIndex = 0 Then
                        CheckBox_kz_obriv_24h.Visible = False
                    Else
                        CheckBox_kz_obriv_24h.Visible = True
                    End If

                    ComboBox_vxod_mode.Visible = True
                    ComboBox_vxod_type.Visible = True


                    TextBox_vxod_ok.Text = vxod_cfg(sensor - 1).vxod_ok
                    TextBox_vxod_no.Text = vxod_cfg(sensor - 1).vxod_no

                    ' delay, type and mode are used directly as combo indices. A stored value
                    ' outside a combo's item range throws ArgumentOutOfRangeException, the Catch
                    ' reports it, and the remaining controls keep the previous item's values.
                    ComboBox_vxod_delay.SelectedIndex = vxod_cfg(sensor - 1).delay

                    CheckBox_vxod_24h.Checked = vxod_cfg(sensor - 1)._24h
                    CheckBox_vxod_silent.Checked = vxod_cfg(sensor - 1).silent

                    CheckBox_vxod_gr1.Checked = vxod_cfg(sensor - 1).group(0)
                    CheckBox_vxod_gr2.Checked = vxod_cfg(sensor - 1).group(1)
                    CheckBox_vxod_gr3.Checked = vxod_cfg(sensor - 1).group(2)
                    CheckBox_vxod_gr4.Checked = vxod_cfg(sensor - 1).group(3)
                    CheckBox_vxod_gr5.Checked = vxod_cfg(sensor - 1).group(4)
                    CheckBox_vxod_gr6.Checked = vxod_cfg(sensor - 1).group(5)
                    CheckBox_vxod_gr7.Checked = vxod_cfg(sensor - 1).group(6)
                    CheckBox_vxod_gr8.Checked = vxod_cfg(sensor - 1).group(7)

                    TextBox_vxod_timeout.Text = vxod_cfg(sensor - 1).timeout
                    TextBox_filtr_len.Text = vxod_cfg(sensor - 1).filtr
                    TextBox_filtr_AKB_len.Text = vxod_cfg(sensor - 1).filtr_low

                    ' The Boolean invert flag maps to combo item 1 when True and item 0 when
                    ' False.
                    If vxod_cfg(sensor - 1).invert Then
                        ComboBox_invert.SelectedIndex = 1
                    Else
                        ComboBox_invert.SelectedIndex = 0
                    End If

                    CheckBox_vxod_norma_event.Checked = vxod_cfg(sensor - 1).norma_event

                    CheckBox_sms_vxod.Checked = vxod_cfg(sensor - 1).sms
                    CheckBox_ring_vxod.Checked = vxod_cfg(sensor - 1).ring

                    ComboBox_vxod_type.SelectedIndex = vxod_cfg(sensor - 1).type
                    ComboBox_vxod_mode.SelectedIndex = vxod_cfg(sensor - 1).mode

                    CheckBox_kz_obriv_24h.Checked = vxod_cfg(sensor - 1).kz_obriv_24h

                    ' A node with empty display text falls back to the start page. Its controls
                    ' have already been loaded by this point.
                    If TreeView_Config.SelectedNode.Text = "" Then
                        TabControl_config.SelectedTab = Me.TabPage_start
                    End If

                End If

            End If

            ' Outputs use vyxod_cfg, a separate array from the input array vxod_cfg. Like the
            ' blocks below, this one is a separate If rather than an ElseIf, but the prefixes do
            ' not overlap, so at most one page-loading block runs.
            If (Mid(TreeView_Config.SelectedNode.Name, 1, Len("Node_output_")) = ("Node_output_")) Then
                ' выходы обычные
                TabControl_config.SelectedTab = Me.TabPage_output
                Label_output.Text = "Настройки выхода-" & sensor

                ' func is used directly as the function combo's index, so it must lie inside that
                ' combo's item range or the Catch takes over.
                ComboBox_out_function.SelectedIndex = vyxod_cfg(sensor - 1).func
                CheckBox_invert_output.Checked = vyxod_cfg(sensor - 1).invert
                CheckBox_output_state.Checked = vyxod_cfg(sensor - 1).state
                TextBox_output_len.Text = vyxod_cfg(sensor - 1).pulse_len

                CheckBox_output_gr1.Checked = vyxod_cfg(sensor - 1).group(0)
                CheckBox_output_gr2.Checked = vyxod_cfg(sensor - 1).group(1)
                CheckBox_output_gr3.Checked = vyxod_cfg(sensor - 1).group(2)
                CheckBox_output_gr4.Checked = vyxod_cfg(sensor - 1).group(3)
                CheckBox_output_gr5.Checked = vyxod_cfg(sensor - 1).group(4)
                CheckBox_output_gr6.Checked = vyxod_cfg(sensor - 1).group(5)
                CheckBox_output_gr7.Checked = vyxod_cfg(sensor - 1).group(6)
                CheckBox_output_gr8.Checked = vyxod_cfg(sensor - 1).group(7)

                ' As with inputs, a node with empty display text returns to the start page after
                ' the fields have been filled.
                If TreeView_Config.SelectedNode.Text = "" Then
                    TabControl_config.SelectedTab = Me.TabPage_start
                End If

            End If

            If (Mid(TreeView_Config.SelectedNode.Name, 1, Len("Node_radio_")) = ("Node_radio_")) Then
                ' радиодатчики
                TabControl_config.SelectedTab = Me.TabPage_radio
                Label_radio.Text = "Настройки беспроводного датчика-" & sensor
                ' The code text box is filled before the type detection below, because that
                ' detection reads the text box rather than radio_cfg directly.
                TextBox_radio_code.Text = radio_cfg(sensor - 1).code
                TextBox_radio_name.Text = radio_cfg(sensor - 1).name
                ComboBox_radio_delay.SelectedIndex = radio_cfg(sensor - 1).delay
                CheckBox_radio_24h.Checked = radio_cfg(sensor - 1)._24h
                CheckBox_radio_silent.Checked = radio_cfg(sensor - 1).silent
                CheckBox_radio_gr1.Checked = radio_cfg(sensor - 1).group(0)
                CheckBox_radio_gr2.Checked = radio_cfg(sensor - 1).group(1)
                CheckBox_radio_gr3.Checked = radio_cfg(sensor - 1).group(2)
                CheckBox_radio_gr4.Checked = radio_cfg(sensor - 1).group(3)
                CheckBox_radio_gr5.Checked = radio_cfg(sensor - 1).group(4)
                CheckBox_radio_gr6.Checked = radio_cfg(sensor - 1).group(5)
                CheckBox_radio_gr7.Checked = radio_cfg(sensor - 1).group(6)
                CheckBox_radio_gr8.Checked = radio_cfg(sensor - 1).group(7)

                CheckBox_brelok_arm_gr1.Checked = radio_cfg(sensor - 1).arm_group(0)
                CheckBox_brelok_arm_gr2.Checked = radio_cfg(sensor - 1).arm_group(1)
                CheckBox_brelok_arm_gr3.Checked = radio_cfg(sensor - 1).arm_group(2)
                CheckBox_brelok_arm_gr4.Checked = radio_cfg(sensor - 1).arm_group(3)
                CheckBox_brelok_arm_gr5.Checked = radio_cfg(sensor - 1).arm_group(4)
                CheckBox_brelok_arm_gr6.Checked = radio_cfg(sensor - 1).arm_group(5)
                CheckBox_brelok_arm_gr7.Checked = radio_cfg(sensor - 1).arm_group(6)
                CheckBox_brelok_arm_gr8.Checked = radio_cfg(sensor - 1).arm_group(7)

                CheckBox_brelok_disarm_gr1.Checked = radio_cfg(sensor - 1).disarm_group(0)
                CheckBox_brelok_disarm_gr2.Checked = radio_cfg(sensor - 1).disarm_group(1)
                CheckBox_brelok_disarm_gr3.Checked = radio_cfg(sensor - 1).disarm_group(2)
                CheckBox_brelok_disarm_gr4.Checked = radio_cfg(sensor - 1).disarm_group(3)
                CheckBox_brelok_disarm_gr5.Checked = radio_cfg(sensor - 1).disarm_group(4)
                CheckBox_brelok_disarm_gr6.Checked = radio_cfg(sensor - 1).disarm_group(5)
                CheckBox_brelok_disarm_gr7.Checked = radio_cfg(sensor - 1).disarm_group(6)
                CheckBox_brelok_disarm_gr8.Checked = radio_cfg(sensor - 1).disarm_group(7)

                CheckBox_brelok_home_gr1.Checked = radio_cfg(sensor - 1).home_group(0)
                CheckBox_brelok_home_gr2.Checked = radio_cfg(sensor - 1).home_group(1)
                CheckBox_brelok_home_gr3.Checked = radio_cfg(sensor - 1).home_group(2)
                CheckBox_brelok_home_gr4.Checked = radio_cfg(sensor - 1).home_group(3)
                CheckBox_brelok_home_gr5.Checked = radio_cfg(sensor - 1).home_group(4)
                CheckBox_brelok_home_gr6.Checked = radio_cfg(sensor - 1).home_group(5)
                CheckBox_brelok_home_gr7.Checked = radio_cfg(sensor - 1).home_group(6)
                CheckBox_brelok_home_gr8.Checked = radio_cfg(sensor - 1).home_group(7)

                ' The temperature limits are always loaded, even though their boxes stay hidden
                ' unless the code marks a thermal sensor.
                TextBox_radio_Tmin.Text = radio_cfg(sensor - 1).Tmin
                TextBox_radio_Tmax.Text = radio_cfg(sensor - 1).Tmax
                TextBox_radio_Tn.Text = radio_cfg(sensor - 1).Tn
                TextBox_radio_hyst.Text = radio_cfg(sensor - 1).hyst

                ' Every type-specific control is hidden, and the group caption and type label are
                ' reset, before the code is examined. This stops the layout of a previously
                ' selected sensor from carrying over.
                TextBox_radio_Tmin.Visible = False
                TextBox_radio_Tmax.Visible = False
                TextBox_radio_Tn.Visible = False
                Label_radio_Tmax.Visible = False
                Label_radio_Tmin.Visible = False
                Label_radio_Tn.Visible = False
                TextBox_radio_hyst.Visible = False
                Label_radio_hyst.Visible = False

                Label_brelok_Arm.Visible = False
                Label_brelok_Disarm.Visible = False
                Label_brelok_home.Visible = False

                CheckBox_brelok_arm_gr1.Visible = False
                CheckBox_brelok_arm_gr2.Visible = False
                CheckBox_brelok_arm_gr3.Visible = False
                CheckBox_brelok_arm_gr4.Visible = False
                CheckBox_brelok_arm_gr5.Visible = False
                CheckBox_brelok_arm_gr6.Visible = False
                CheckBox_brelok_arm_gr7.Visible = False
                CheckBox_brelok_arm_gr8.Visible = False

                CheckBox_brelok_disarm_gr1.Visible = False
                CheckBox_brelok_disarm_gr2.Visible = False
                CheckBox_brelok_disarm_gr3.Visible = False
                CheckBox_brelok_disarm_gr4.Visible = False
                CheckBox_brelok_disarm_gr5.Visible = False
                CheckBox_brelok_disarm_gr6.Visible = False
                CheckBox_brelok_disarm_gr7.Visible = False
                CheckBox_brelok_disarm_gr8.Visible = False

                CheckBox_brelok_home_gr1.Visible = False
                CheckBox_brelok_home_gr2.Visible = False
                CheckBox_brelok_home_gr3.Visible = False
                CheckBox_brelok_home_gr4.Visible = False
                CheckBox_brelok_home_gr5.Visible = False
                CheckBox_brelok_home_gr6.Visible = False
                CheckBox_brelok_home_gr7.Visible = False
                CheckBox_brelok_home_gr8.Visible = False

                Label_radio_gr.Text = "Принадлежность к охранным группам"

                Label_radio_type.Text = "тип датчика: "



                ' The type is detected only when the code is exactly eight characters long. Any
                ' other length leaves the label at "тип датчика: " with nothing added, and all
                ' type-specific controls stay hidden.
                If TextBox_radio_code.Text.Length = 8 Then
                    ' Mid is 1-based, so position 8 with length 1 is the last character of the
                    ' eight-character code.
                    tmp = Mid(TextBox_radio_code.Text, 8, 1)

                    ' Type suffixes by that character: "A" or "E" is a thermal sensor, "5" or "D"
                    ' is a key fob, "1" is a reed switch, "B" is motion, vibration or flood, "9"
                    ' is smoke or heat, and "3" is a potential-type reed switch. Any other
                    ' character adds no suffix. For example, a code ending in "E" gives "тип
                    ' датчика: термодатчик".
                    If (tmp = "A") Or (tmp = "E") Then Label_radio_type.Text = Label_radio_type.Text & "термодатчик"
                    If (tmp = "5") Or (tmp = "D") Then Label_radio_type.Text = Label_radio_type.Text & "брелок"
                    ' Only "D" fobs get the arm, disarm and home group rows and the caption that
                    ' refers to the fob's alarm button. A "5" fob gets only the type text.
                    If (tmp = "D") Then
                        Label_radio_gr.Text = "Принадлежность к охранным группам тревожной кнопки брелока"
                        Label_brelok_Arm.Visible = True
                        Label_brelok_Disarm.Visible = True
                        Label_brelok_home.Visible = True

                        CheckBox_brelok_arm_gr1.Visible = True
                        CheckBox_brelok_arm_gr2.Visible = True
                        CheckBox_brelok_arm_gr3.Visible = True
                        CheckBox_brelok_arm_gr4.Visible = True
                        CheckBox_brelok_arm_gr5.Visible = True
                        CheckBox_brelok_arm_gr6.Visible = True
                        CheckBox_brelok_arm_gr7.Visible = True
                        CheckBox_brelok_arm_gr8.Visible = True

                        CheckBox_brelok_disarm_gr1.Visible = True
                        CheckBox_brelok_disarm_gr2.Visible = True
                        CheckBox_brelok_disarm_gr3.Visible = True
                        CheckBox_brelok_disarm_gr4.Visible = True
                        CheckBox_brelok_disarm_gr5.Visible = True
                        CheckBox_brelok_disarm_gr6.Visible = True
                        CheckBox_brelok_disarm_gr7.Visible = True
                        CheckBox_brelok_disarm_gr8.Visible = True

                        CheckBox_brelok_home_gr1.Visible = True
                        CheckBox_brelok_home_gr2.Visible = True
                        CheckBox_brelok_home_gr3.Visible = True
                        CheckBox_brelok_home_gr4.Visible = True
                        CheckBox_brelok_home_gr5.Visible = True
                        CheckBox_brelok_home_gr6.Visible = True
                        CheckBox_brelok_home_gr7.Visible = True
                        CheckBox_brelok_home_gr8.Visible = True
                    End If

                    If tmp = "1" Then Label_radio_type.Text = Label_radio_type.Text & "геркон"
                    If tmp = "B" Then Label_radio_type.Text = Label_radio_type.Text & "движение/вибрация/потоп"
                    If tmp = "9" Then Label_radio_type.Text = Label_radio_type.Text & "дым/тепло"
                    If tmp = "3" Then Label_radio_type.Text = Label_radio_type.Text & "геркон (Потенциал)"

                    ' Thermal sensors ("A" or "E") are the only wireless type that shows the min,
                    ' max, Tn and hysteresis fields.
                    If (tmp = "A") Or (tmp = "E") Then
                        TextBox_radio_Tmin.Visible = True
                        TextBox_radio_Tmax.Visible = True
                        TextBox_radio_Tn.Visible = True
                        Label_radio_Tmax.Visible = True
                        Label_radio_Tmin.Visible = True
                        Label_radio_Tn.Visible = True
                        TextBox_radio_hyst.Visible = True
                        Label_radio_hyst.Visible = True
                    End If
                End If

                ' Timeout, SMS and ring are loaded after the type logic for every wireless sensor,
                ' whether or not its code was recognised.
                TextBox_radio_timeout.Text = radio_cfg(sensor - 1).timeout
                CheckBox_sms_radio.Checked = radio_cfg(sensor - 1).sms
                CheckBox_ring_radio.Checked = radio_cfg(sensor - 1).ring

            End If


            ' Wired DS1820 sensors use termo_cfg. Their temperature fields are always visible on
            ' their own page, so no show or hide step is needed here.
            If (Mid(TreeView_Config.SelectedNode.Name, 1, Len("Node_DS1820_")) = ("Node_DS1820_")) Then
                ' проводные температурники DS1820
                TabControl_config.SelectedTab = Me.TabPage_DS1820
                Label_DS1820.Text = "Настройки температурного датчика-" & sensor
                TextBox_termo_code.Text = termo_cfg(sensor - 1).code
                TextBox_termo_name.Text = termo_cfg(sensor - 1).name

                CheckBox_termo_gr1.Checked = termo_cfg(sensor - 1).group(0)
                CheckBox_termo_gr2.Checked = termo_cfg(sensor - 1).group(1)
                CheckBox_termo_gr3.Checked = termo_cfg(sensor - 1).group(2)
                CheckBox_termo_gr4.Checked = termo_cfg(sensor - 1).group(3)
                CheckBox_termo_gr5.Checked = termo_cfg(sensor - 1).group(4)
                CheckBox_termo_gr6.Checked = termo_cfg(sensor - 1).group(5)
                CheckBox_termo_gr7.Checked = termo_cfg(sensor - 1).group(6)
                CheckBox_termo_gr8.Checked = termo_cfg(sensor - 1).group(7)

                TextBox_termo_Tmin.Text = termo_cfg(sensor - 1).Tmin
                TextBox_termo_Tmax.Text = termo_cfg(sensor - 1).Tmax
                TextBox_termo_Tn.Text = termo_cfg(sensor - 1).Tn
                TextBox_termo_hyst.Text = termo_cfg(sensor - 1).hyst
                CheckBox_termo_24h.Checked = termo_cfg(sensor - 1)._24h
                CheckBox_termo_silent.Checked = termo_cfg(sensor - 1).silent
            End If

            ' Each key loads its code and eight group flags from IButton_cfg at the node's
            ' position.
            If (Mid(TreeView_Config.SelectedNode.Name, 1, Len("Node_IButton_")) = ("Node_IButton_")) Then
                ' IButton/TouchMemory
                TabControl_config.SelectedTab = Me.TabPage_IButton
                Label_IButton.Text = "Настройка IButton/Touch-Memory ключ-" & sensor

                TextBox_IButton_code.Text = IButton_cfg(sensor - 1).code

                CheckBox_IButton_gr1.Checked = IButton_cfg(sensor - 1).group(0)
                CheckBox_IButton_gr2.Checked = IButton_cfg(sensor - 1).group(1)
                CheckBox_IButton_gr3.Checked = IButton_cfg(sensor - 1).group(2)
                CheckBox_IButton_gr4.Checked = IButton_cfg(sensor - 1).group(3)
                CheckBox_IButton_gr5.Checked = IButton_cfg(sensor - 1).group(4)
                CheckBox_IButton_gr6.Checked = IButton_cfg(sensor - 1).group(5)
                CheckBox_IButton_gr7.Checked = IButton_cfg(sensor - 1).group(6)
                CheckBox_IButton_gr8.Checked = IButton_cfg(sensor - 1).group(7)
            End If


            ' GPRS and common nodes only switch the page. No array is read here, so the sensor
            ' value computed above goes unused for them.
            If (Mid(TreeView_Config.SelectedNode.Name, 1, Len("Node_GPRS")) = ("Node_GPRS")) Then
                ' настройки GPRS
                TabControl_config.SelectedTab = Me.TabPage_GPRS
            End If

            If (Mid(TreeView_Config.SelectedNode.Name, 1, Len("Node_common")) = ("Node_common")) Then
                ' общие настройки
                TabControl_config.SelectedTab = Me.TabPage_common
            End If
        Catch ex As Exception
            ' Any exception, for example an index past the end of a config array or a combo index
            ' out of range, is shown in a message box. The page then keeps whatever was assigned
            ' before the failing line, so it can be partly filled.
            MsgBox(ex.Message)
        End Try
    End Sub
End Class

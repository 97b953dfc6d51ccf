Partial Public Class Form_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Factory settings. Every table entry gets its group arrays and every field its factory
    ''' value: for a keyed record of refresh_config, the value for which the record is left out,
    ''' so that show_config gives it back; for any other field, the fallback of its filter. Only
    ''' the controls that no tree node fills are set here, because the per-item handlers index
    ''' sensor - 1; the tree fills the others when a node is chosen.
    ''' </summary>
    Private Sub set_default()
        Dim i, j As Integer

        For i = 0 To 9
            vxod_cfg(i) = New vxod_str With {.vxod_ok = "", .vxod_no = "", .vxod_low = "", .group = New Boolean(7) {}, .timeout = 30, .filtr = 10, .filtr_low = 6000}
            vxod_cfg(i).group(0) = True
        Next
        ' Tamper and power share one record, left out for groups 7 and 8 alone.
        vxod_cfg(8).group(0) = False
        vxod_cfg(8).group(6) = True
        vxod_cfg(9).group(0) = False
        vxod_cfg(9).group(7) = True
        vxod_cfg(9).filtr = 1000

        For i = 0 To 7
            owner_cfg(i) = New owner_str With {.phone = "", .group = New Boolean(7) {}, .all_sms = True, .ring = True, .answer = True}
            For j = 0 To 7
                owner_cfg(i).group(j) = True
            Next
        Next

        For i = 0 To 15
            radio_cfg(i) = New radio_str With {.code = "", .name = "", .group = New Boolean(7) {}, .arm_group = New Boolean(7) {}, .disarm_group = New Boolean(7) {}, .home_group = New Boolean(7) {}, .Tmin = T_MIN, .Tmax = T_MAX, .Tn = 99, .timeout = 30, .hyst = 2}
            radio_cfg(i).group(0) = True
        Next

        For i = 0 To 7
            termo_cfg(i) = New termo_str With {.code = "", .name = "", .group = New Boolean(7) {}, .Tmin = T_MIN, .Tmax = T_MAX, .Tn = 99, .hyst = 2}
            termo_cfg(i).group(0) = True
            vyxod_cfg(i) = New vyxod_str With {.group = New Boolean(7) {}}
        Next

        For i = 0 To IButton_max - 1
            IButton_cfg(i) = New IButton_str With {.code = "", .group = New Boolean(7) {}}
            For j = 0 To 7
                IButton_cfg(i).group(j) = True
            Next
        Next

        ' The protocol goes first: its handler fills the server and port boxes, set again below.
        ComboBox_protocol.SelectedIndex = 0
        ComboBox_oxr_vxod_type.SelectedIndex = 0
        ComboBox_485_arm_delay.SelectedIndex = 3
        ComboBox_1W_arm_delay.SelectedIndex = 3

        TextBox_ID.Text = "0001"
        TextBox_midalio_kb_code.Text = "1111"
        TextBox_force_code.Text = "4321"
        TextBox_code.Text = "1234"
        TextBox_tx_code.Text = "00000"
        TextBox_jumming_beep.Text = "0"
        TextBox_external_bbp.Text = "0"
        TextBox_balance_ussd.Text = ""
        TextBox_balance_level.Text = "0"
        TextBox_APN.Text = ""
        TextBox_Server1.Text = ""
        TextBox_Server2.Text = ""
        TextBox_Port1.Text = "80"
        TextBox_Port2.Text = ""
        TextBox_gprs_period.Text = "0"
        TextBox_Sirena_Len.Text = "60"

        For Each box As CheckBox In New CheckBox() {CheckBox_armed_gr1, CheckBox_armed_gr2, CheckBox_armed_gr3, CheckBox_armed_gr4, CheckBox_armed_gr5, CheckBox_armed_gr6, CheckBox_armed_gr7, CheckBox_armed_gr8,
                                                    CheckBox_KB_group1, CheckBox_KB_group2, CheckBox_KB_group3, CheckBox_KB_group4, CheckBox_KB_group5, CheckBox_KB_group6, CheckBox_KB_group7, CheckBox_KB_group8,
                                                    CheckBox_input_group1, CheckBox_input_group2, CheckBox_input_group3, CheckBox_input_group4, CheckBox_input_group5, CheckBox_input_group6, CheckBox_input_group7, CheckBox_input_group8,
                                                    CheckBox_sms_not_owner_denied, CheckBox_dtmf_not_owner_denied, CheckBox_block_arm, CheckBox_arm_wireless_control, CheckBox_arm_wire_control, CheckBox_gprs_on, CheckBox_arm_silent}
            box.Checked = False
        Next
        CheckBox_clear_buffer.Checked = True
    End Sub

    ''' <summary>
    ''' True when Config(8192) holds the XOR of Config(0) to Config(8191), as refresh_config
    ''' writes it.
    ''' </summary>
    Private Function Check_config() As Boolean
        Dim checksum As Byte = 0
        For i As Integer = 0 To 8191
            checksum = checksum Xor Config(i)
        Next
        Return checksum = Config(8192)
    End Function
End Class

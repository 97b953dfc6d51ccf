' Event handlers of the main form that copy each control's state into per-slot configuration
' arrays (owner_cfg, vxod_cfg, vyxod_cfg, radio_cfg, termo_cfg), always picking the element at
' sensor - 1. Check box handlers assign Checked straight into a field. Numeric text boxes are
' cleaned in place: they keep only the digit prefix and replace bad, empty or too-large input with
' a default, and only the two hysteresis boxes also store the result in a config array. The
' ring-mode combo sets two related flags at once and shows only the check box that belongs to the
' chosen mode. The writing handlers rely on sensor already holding the current 1-based slot when a
' control fires.
Partial Public Class Form_main
    Inherits System.Windows.Forms.Form

    Private Sub ComboBox_invert_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_invert.SelectedIndexChanged
        ' Index 1 sets the flag and index 0 clears it. Any other index, including -1 when nothing
        ' is selected, leaves the stored value unchanged.
        If ComboBox_invert.SelectedIndex = 1 Then vxod_cfg(sensor - 1).invert = True
        If ComboBox_invert.SelectedIndex = 0 Then vxod_cfg(sensor - 1).invert = False
    End Sub 'инверсия
    Private Sub CheckBox_sms_owner_denied_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_sms_owner_denied.CheckedChanged
        ' sensor is used as 1-based, so slot 1 writes element 0. There is no Try here, so a sensor
        ' value outside the array surfaces as an unhandled exception from the event.
        owner_cfg(sensor - 1).sms_denied = CheckBox_sms_owner_denied.Checked
    End Sub 'пользователь не может получить sms
    Private Sub CheckBox_dtmf_owner_denied_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_dtmf_owner_denied.CheckedChanged
        owner_cfg(sensor - 1).dtmf_denied = CheckBox_dtmf_owner_denied.Checked
    End Sub 'пользователь не может управлять/дозвонится тональными командами
    ''' <summary>
    ''' Cleans the text box in place and stores nothing. A non-digit cuts the text to the digits
    ''' before it, and values above 65535 fall back to "0". For example "12a5" becomes "12", "a12"
    ''' becomes "0" and "70000" becomes "0".
    ''' </summary>
    Private Sub TextBox_balance_level_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_balance_level.TextChanged
        'контроль баланса
        Dim simv As String 'переменная проверки символа
        Dim i As Integer
        Dim text_i As String 'текст в поле ввода
        Try
            text_i = TextBox_balance_level.Text
            ' An empty box goes to the Else branch and is refilled with "0", so the field is never
            ' left blank.
            If text_i <> "" Then
                For i = 1 To Len(text_i)
                    simv = Mid(text_i, i, 1)
                    ' This checks one character against the ten ASCII digits, so signs, spaces and
                    ' decimal separators all count as invalid.
                    If simv <> "0" And simv <> "1" And simv <> "2" And simv <> "3" And simv <> "4" And simv <> "5" And simv <> "6" And simv <> "7" And simv <> "8" And simv <> "9" Then
                        ' Mid with length i - 1 keeps the prefix before the first bad character.
                        ' At i = 1 that prefix is empty, so the next line uses "0" instead.
                        text_i = Mid(text_i, 1, i - 1)
                        If i = 1 Then text_i = "0"
                        ' Assigning Text raises TextChanged again, and the nested call checks the
                        ' shortened text. Exit For then stops the outer loop from reading
                        ' characters of the old string.
                        TextBox_balance_level.Text = text_i
                        Exit For
                    End If
                Next i
                ' A digit string beyond the Integer range, such as "99999999999", is over 65535
                ' too and resets to "0".
                If text_i = "" Then TextBox_balance_level.Text = "0" Else If CDbl(text_i) > 65535 Then TextBox_balance_level.Text = "0"
            Else
                If text_i = "" Then TextBox_balance_level.Text = "0"
            End If
        Catch e1 As Exception
            ' Errors such as a failed CDbl are shown to the user rather than raised, and the text
            ' box keeps whatever value it already had.
            MsgBox(e1.Message)
        End Try
    End Sub 'поле ввода
    Private Sub CheckBox_sms_radio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_sms_radio.CheckedChanged
        radio_cfg(sensor - 1).sms = CheckBox_sms_radio.Checked
    End Sub 'радиобрелок оповещать sms
    Private Sub CheckBox_ring_radio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_ring_radio.CheckedChanged
        radio_cfg(sensor - 1).ring = CheckBox_ring_radio.Checked
    End Sub 'радиобрелок управлять звонками
    Private Sub CheckBox_sms_vxod_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_sms_vxod.CheckedChanged
        vxod_cfg(sensor - 1).sms = CheckBox_sms_vxod.Checked
    End Sub 'вход отправляет sms
    Private Sub CheckBox_ring_vxod_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_ring_vxod.CheckedChanged
        vxod_cfg(sensor - 1).ring = CheckBox_ring_vxod.Checked
    End Sub 'вход управляет звонками
    Private Sub CheckBox_owner_sms_jumming_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_owner_sms_jumming.CheckedChanged
        owner_cfg(sensor - 1).sms_jumming = CheckBox_owner_sms_jumming.Checked
    End Sub 'пользователь получает sms при глушении
    ''' <summary>
    ''' Uses the same digit-prefix cleaning as the balance box, but the upper limit is the constant
    ''' IN_7_8_GROUP_W and not 65535. The value is only cleaned here and not written to any config.
    ''' </summary>
    Private Sub TextBox_jumming_beep_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_jumming_beep.TextChanged
        'продолжительность оповещения гудками
        Dim simv As String 'переменная проверки символа
        Dim i As Integer
        Dim text_i As String 'текст в поле ввода
        Try
            text_i = TextBox_jumming_beep.Text
            If text_i <> "" Then
                For i = 1 To Len(text_i)
                    simv = Mid(text_i, i, 1)
                    If simv <> "0" And simv <> "1" And simv <> "2" And simv <> "3" And simv <> "4" And simv <> "5" And simv <> "6" And simv <> "7" And simv <> "8" And simv <> "9" Then
                        text_i = Mid(text_i, 1, i - 1)
                        If i = 1 Then text_i = "0"
                        TextBox_jumming_beep.Text = text_i
                        Exit For
                    End If
                Next i
                ' CDbl is used for the limit check so that a long digit string is compared as a
                ' number and not as text. Anything above the limit resets to "0".
                If text_i = "" Then TextBox_jumming_beep.Text = "0" Else If CDbl(text_i) > IN_7_8_GROUP_W Then TextBox_jumming_beep.Text = "0"
            Else
                If text_i = "" Then TextBox_jumming_beep.Text = "0"
            End If
        Catch e1 As Exception
            MsgBox(e1.Message)
        End Try
    End Sub 'поле ввода
    ''' <summary>
    ''' Same digit-prefix cleaning and limit as the beep duration box: a first-position non-digit,
    ''' an empty box or a value above IN_7_8_GROUP_W all become "0". The result stays only in the
    ''' text box.
    ''' </summary>
    Private Sub TextBox_external_bbp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_external_bbp.TextChanged
        Dim simv As String 'переменная проверки символа
        Dim i As Integer
        Dim text_i As String 'текст в поле ввода
        Try
            text_i = TextBox_external_bbp.Text
            If text_i <> "" Then
                For i = 1 To Len(text_i)
                    simv = Mid(text_i, i, 1)
                    If simv <> "0" And simv <> "1" And simv <> "2" And simv <> "3" And simv <> "4" And simv <> "5" And simv <> "6" And simv <> "7" And simv <> "8" And simv <> "9" Then
                        text_i = Mid(text_i, 1, i - 1)
                        If i = 1 Then text_i = "0"
                        TextBox_external_bbp.Text = text_i
                        Exit For
                    End If
                Next i
                If text_i = "" Then TextBox_external_bbp.Text = "0" Else If CDbl(text_i) > IN_7_8_GROUP_W Then TextBox_external_bbp.Text = "0"
            Else
                If text_i = "" Then TextBox_external_bbp.Text = "0"
            End If
        Catch e1 As Exception
            MsgBox(e1.Message)
        End Try
    End Sub 'поле ввода
    Private Sub CheckBox_owner_arm_callback_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_owner_arm_callback.CheckedChanged
        owner_cfg(sensor - 1).arm_callback = CheckBox_owner_arm_callback.Checked
    End Sub
    ''' <summary>
    ''' Writes to vyxod_cfg, a separate array from the vxod_cfg used by the other input handlers,
    ''' while still indexing it by sensor - 1.
    ''' </summary>
    Private Sub CheckBox_invert_output_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_invert_output.CheckedChanged
        vyxod_cfg(sensor - 1).invert = CheckBox_invert_output.Checked
    End Sub
    Private Sub CheckBox_vxod_KZ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_vxod_KZ.CheckedChanged
        vxod_cfg(sensor - 1).kz = CheckBox_vxod_KZ.Checked
    End Sub
    Private Sub CheckBox_vxod_obriv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_vxod_obriv.CheckedChanged
        vxod_cfg(sensor - 1).obriv = CheckBox_vxod_obriv.Checked
    End Sub
    ''' <summary>
    ''' Maps the ring mode to the owner's answer/output flag pair: index 0 gives True/False, index 1
    ''' gives False/False and index 2 gives False/True. With no selection both check boxes are
    ''' hidden and the flags are left unchanged.
    ''' </summary>
    Private Sub ComboBox_owner_ring_mode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_owner_ring_mode.SelectedIndexChanged
        Try 'функции
            ' Both dependent check boxes are hidden first so that, after any mode change, at most
            ' the one matching the new mode becomes visible. Index 2 shows neither.
            CheckBox_owner_timeout.Visible = False
            CheckBox_owner_arm_callback.Visible = False
            If ComboBox_owner_ring_mode.SelectedIndex = 0 Then 'перезвонить пользователю
                CheckBox_owner_timeout.Visible = True
                ' The flags are set as a pair for every mode, so a stale True from an earlier mode
                ' is always overwritten.
                owner_cfg(sensor - 1).answer = True
                owner_cfg(sensor - 1).output = False
                ToolTip1.SetToolTip(ComboBox_owner_ring_mode, "Режим автоподнятия при входящем звонке пользователя.")
            End If
            If ComboBox_owner_ring_mode.SelectedIndex = 1 Then 'вкл/выкл охраны
                CheckBox_owner_arm_callback.Visible = True
                owner_cfg(sensor - 1).answer = False
                owner_cfg(sensor - 1).output = False
                ToolTip1.SetToolTip(ComboBox_owner_ring_mode, "Режим вкл/выкл охраны входящим звонком пользователя. При входящем звонке пользователя происходит отбой и изменение состояния охраны доступных пользователю групп на противоположенное. Постановка в охрану происходит без задержки.")
            End If
            If ComboBox_owner_ring_mode.SelectedIndex = 2 Then 'вкл/выкл выхода
                owner_cfg(sensor - 1).answer = False
                owner_cfg(sensor - 1).output = True
                ToolTip1.SetToolTip(ComboBox_owner_ring_mode, "Режим вкл/выкл выхода входящим звонком пользователя. При входящем звонке пользователя происходит отбой и изменение состояния выхода, настроенного в режиме управления звонком, на противоположенное состояние.")
            End If
        Catch e1 As Exception
            MsgBox(e1.Message)
        End Try
    End Sub
    Private Sub CheckBox_owner_timeout_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_owner_timeout.CheckedChanged
        owner_cfg(sensor - 1).timeout = CheckBox_owner_timeout.Checked
    End Sub
    ''' <summary>
    ''' Same digit-prefix cleaning, but the default is "2" and a lone "0" is also replaced. The
    ''' cleaned value is then stored as radio_cfg(sensor - 1).hyst. For example, "0" becomes "2" and
    ''' stores 2, "7x" becomes "7" and stores 7, and a value above IN_7_8_GROUP_W becomes "2".
    ''' </summary>
    Private Sub TextBox_radio_hyst_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_radio_hyst.TextChanged
        'гестерезис
        Dim simv As String 'переменная проверки символа
        Dim i As Integer
        Dim text_i As String 'текст в поле ввода
        Try
            text_i = TextBox_radio_hyst.Text
            If text_i <> "" Then
                For i = 1 To Len(text_i)
                    simv = Mid(text_i, i, 1)
                    If simv <> "0" And simv <> "1" And simv <> "2" And simv <> "3" And simv <> "4" And simv <> "5" And simv <> "6" And simv <> "7" And simv <> "8" And simv <> "9" Then
                        text_i = Mid(text_i, 1, i - 1)
                        If i = 1 Then text_i = "2"
                        TextBox_radio_hyst.Text = text_i
                        Exit For
                    End If
                Next i
                ' The "0" test comes before the limit check, so a typed zero never reaches the
                ' config. An empty string cannot occur here because a leading non-digit was
                ' already replaced with "2".
                If text_i = "" Or text_i = "0" Then TextBox_radio_hyst.Text = "2" Else If CDbl(text_i) > IN_7_8_GROUP_W Then TextBox_radio_hyst.Text = "2"
            Else
                If text_i = "" Or text_i = "0" Then TextBox_radio_hyst.Text = "2"
            End If
            ' The value is read back from the text box and not from text_i, so it picks up any
            ' replacement made above. When Text was reassigned, the nested TextChanged call has
            ' already stored the same value.
            radio_cfg(sensor - 1).hyst = CInt(TextBox_radio_hyst.Text)
        Catch e1 As Exception
            MsgBox(e1.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same rules as the radio hysteresis box, with the default "2" and the limit IN_7_8_GROUP_W,
    ''' but the result goes to termo_cfg(sensor - 1).hyst.
    ''' </summary>
    Private Sub TextBox_termo_hyst_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_termo_hyst.TextChanged
        'гестерезис
        Dim simv As String 'переменная проверки символа
        Dim i As Integer
        Dim text_i As String 'текст в поле ввода
        Try
            text_i = TextBox_termo_hyst.Text
            If text_i <> "" Then
                For i = 1 To Len(text_i)
                    simv = Mid(text_i, i, 1)
                    If simv <> "0" And simv <> "1" And simv <> "2" And simv <> "3" And simv <> "4" And simv <> "5" And simv <> "6" And simv <> "7" And simv <> "8" And simv <> "9" Then
                        text_i = Mid(text_i, 1, i - 1)
                        If i = 1 Then text_i = "2"
                        TextBox_termo_hyst.Text = text_i
                        Exit For
                    End If
                Next i
                If text_i = "" Or text_i = "0" Then TextBox_termo_hyst.Text = "2" Else If CDbl(text_i) > IN_7_8_GROUP_W Then TextBox_termo_hyst.Text = "2"
            Else
                If text_i = "" Or text_i = "0" Then TextBox_termo_hyst.Text = "2"
            End If
            ' CInt is safe in range here because the text has just been limited to digits no
            ' greater than IN_7_8_GROUP_W. A conversion failure would go to the message box below.
            termo_cfg(sensor - 1).hyst = CInt(TextBox_termo_hyst.Text)
        Catch e1 As Exception
            MsgBox(e1.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Only the Enabled state of the two arm-control check boxes is changed. Their Checked values,
    ''' and any config fields they feed, stay as they were while blocked.
    ''' </summary>
    Private Sub CheckBox_block_arm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_block_arm.CheckedChanged
        If CheckBox_block_arm.Checked = True Then
            CheckBox_arm_wire_control.Enabled = False
            CheckBox_arm_wireless_control.Enabled = False
        Else
            CheckBox_arm_wire_control.Enabled = True
            CheckBox_arm_wireless_control.Enabled = True
        End If
    End Sub
    Private Sub CheckBox_owner_sms_fraud_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_owner_sms_fraud.CheckedChanged
        owner_cfg(sensor - 1).sms_fraud = CheckBox_owner_sms_fraud.Checked
    End Sub
    ''' <summary>
    ''' Keeps the code to at most four digits. A leading non-digit or a fifth digit resets the field
    ''' to "4321", while "12x" is cut to "12". An empty box is allowed to stay empty, and the code
    ''' is not written to any config here.
    ''' </summary>
    Private Sub TextBox_force_code_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_force_code.TextChanged
        'код принуждения
        Dim simv As String 'переменная проверки символа
        Dim i As Integer
        Dim text_i As String 'текст в поле ввода
        Try
            text_i = TextBox_force_code.Text

            If text_i <> "" Then
                For i = 1 To Len(text_i)
                    simv = Mid(text_i, i, 1)
                    If simv <> "0" And simv <> "1" And simv <> "2" And simv <> "3" And simv <> "4" And simv <> "5" And simv <> "6" And simv <> "7" And simv <> "8" And simv <> "9" Then
                        text_i = Mid(text_i, 1, i - 1)
                        If i = 1 Then text_i = "4321"
                        TextBox_force_code.Text = text_i
                        Exit For
                    End If
                Next i
                ' The empty If branch only skips the length check for an empty prefix. For example
                ' "12345" has length 5 and is replaced by "4321".
                If text_i = "" Then Else If Len(text_i) > 4 Then TextBox_force_code.Text = "4321"
            Else

            End If

        Catch e1 As Exception
            MsgBox(e1.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Arm-group check boxes 1 to 8 map to arm_group indexes 0 to 7 of the selected radio fob. Each
    ''' handler writes only its own element.
    ''' </summary>
    Private Sub CheckBox_brelok_arm_gr1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_brelok_arm_gr1.CheckedChanged
        radio_cfg(sensor - 1).arm_group(0) = CheckBox_brelok_arm_gr1.Checked
    End Sub 'группа вкл
    Private Sub CheckBox_brelok_arm_gr2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_brelok_arm_gr2.CheckedChanged
        radio_cfg(sensor - 1).arm_group(1) = CheckBox_brelok_arm_gr2.Checked
    End Sub 'группа вкл
    Private Sub CheckBox_brelok_arm_gr3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_brelok_arm_gr3.CheckedChanged
        radio_cfg(sensor - 1).arm_group(2) = CheckBox_brelok_arm_gr3.Checked
    End Sub 'группа вкл
    Private Sub CheckBox_brelok_arm_gr4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_brelok_arm_gr4.CheckedChanged
        radio_cfg(sensor - 1).arm_group(3) = CheckBox_brelok_arm_gr4.Checked
    End Sub 'группа вкл
    Private Sub CheckBox_brelok_arm_gr5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_brelok_arm_gr5.CheckedChanged
        radio_cfg(sensor - 1).arm_group(4) = CheckBox_brelok_arm_gr5.Checked
    End Sub 'группа вкл
    Private Sub CheckBox_brelok_arm_gr6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_brelok_arm_gr6.CheckedChanged
        radio_cfg(sensor - 1).arm_group(5) = CheckBox_brelok_arm_gr6.Checked
    End Sub 'группа вкл
    Private Sub CheckBox_brelok_arm_gr7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_brelok_arm_gr7.CheckedChanged
        radio_cfg(sensor - 1).arm_group(6) = CheckBox_brelok_arm_gr7.Checked
    End Sub 'группа вкл
    Private Sub CheckBox_brelok_arm_gr8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_brelok_arm_gr8.CheckedChanged
        radio_cfg(sensor - 1).arm_group(7) = CheckBox_brelok_arm_gr8.Checked
    End Sub 'группа вкл
    ''' <summary>
    ''' Disarm-group check boxes 1 to 8 map in the same way to disarm_group indexes 0 to 7.
    ''' </summary>
    Private Sub CheckBox_brelok_disarm_gr1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_brelok_disarm_gr1.CheckedChanged
        radio_cfg(sensor - 1).disarm_group(0) = CheckBox_brelok_disarm_gr1.Checked
    End Sub 'группа выкл
    Private Sub CheckBox_brelok_disarm_gr2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_brelok_disarm_gr2.CheckedChanged
        radio_cfg(sensor - 1).disarm_group(1) = CheckBox_brelok_disarm_gr2.Checked
    End Sub 'группа выкл
    Private Sub CheckBox_brelok_disarm_gr3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_brelok_disarm_gr3.CheckedChanged
        radio_cfg(sensor - 1).disarm_group(2) = CheckBox_brelok_disarm_gr3.Checked
    End Sub 'группа выкл
    Private Sub CheckBox_brelok_disarm_gr4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_brelok_disarm_gr4.CheckedChanged
        radio_cfg(sensor - 1).disarm_group(3) = CheckBox_brelok_disarm_gr4.Checked
    End Sub 'группа выкл
    Private Sub CheckBox_brelok_disarm_gr5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_brelok_disarm_gr5.CheckedChanged
        radio_cfg(sensor - 1).disarm_group(4) = CheckBox_brelok_disarm_gr5.Checked
    End Sub 'группа выкл
    Private Sub CheckBox_brelok_disarm_gr6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_brelok_disarm_gr6.CheckedChanged
        radio_cfg(sensor - 1).disarm_group(5) = CheckBox_brelok_disarm_gr6.Checked
    End Sub 'группа выкл
    Private Sub CheckBox_brelok_disarm_gr7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_brelok_disarm_gr7.CheckedChanged
        radio_cfg(sensor - 1).disarm_group(6) = CheckBox_brelok_disarm_gr7.Checked
    End Sub 'группа выкл
    Private Sub CheckBox_brelok_disarm_gr8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_brelok_disarm_gr8.CheckedChanged
        radio_cfg(sensor - 1).disarm_group(7) = CheckBox_brelok_disarm_gr8.Checked
    End Sub 'группа выкл
    ''' <summary>
    ''' Home-group check boxes map to home_group indexes in the same way, with box N writing index N
    ''' - 1.
    ''' </summary>
    Private Sub CheckBox_brelok_home_gr1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_brelok_home_gr1.CheckedChanged
        radio_cfg(sensor - 1).home_group(0) = CheckBox_brelok_home_gr1.Checked
    End Sub 'группа под охраной
    Private Sub CheckBox_brelok_home_gr2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_brelok_home_gr2.CheckedChanged
        radio_cfg(sensor - 1).home_group(1) = CheckBox_brelok_home_gr2.Checked
    End Sub 'группа под охраной
    Private Sub CheckBox_brelok_home_gr3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_brelok_home_gr3.CheckedChanged
        radio_cfg(sensor - 1).home_group(2) = CheckBox_brelok_home_gr3.Checked
    End Sub 'группа под охраной
    Private Sub CheckBox_brelok_home_gr4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_brelok_home_gr4.CheckedChanged
        radio_cfg(sensor - 1).home_group(3) = CheckBox_brelok_home_gr4.Checked
    End Sub 'группа под охраной

End Class

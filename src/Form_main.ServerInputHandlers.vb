' Form event handlers copy checkbox and combo-box choices into the per-sensor arrays radio_cfg and
' vxod_cfg, clean up text-box input as it is typed, swap help tooltips, and put the USB link back
' into idle mode. The form also declares the record structures that hold this configuration. Every
' array write uses index sensor - 1, so sensor must already hold a 1-based selection, and the
' target record and its Boolean arrays must exist before any of these events fire. Each text
' handler can overwrite its own Text property, which raises TextChanged again and runs the handler
' once more on the new value. ComboBox_protocol writes port and server text, so its values also
' pass through the Port2 and Server2 handlers.
Partial Public Class Form_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hex 41 is 65 decimal, the number given in the trailing note.
    ''' </summary>
    Private Const PIN_CODE_W1 As Integer = &H41 'W1 65 (длина поля PIN-код модема) 2^0=0x01

    Private Sub CheckBox_brelok_home_gr5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_brelok_home_gr5.CheckedChanged

        ' sensor is 1-based, so sensor - 1 picks the current record. Checkbox group N is stored at
        ' home_group(N - 1), so group 5 goes to index 4. There is no Try here, so home_group must
        ' hold at least eight elements before the checkbox changes.
        radio_cfg(sensor - 1).home_group(4) = CheckBox_brelok_home_gr5.Checked


    End Sub

    ''' <summary>
    ''' Uses the same mapping as group 5: group 6 is written to index 5 of the current sensor's
    ''' home_group.
    ''' </summary>
    Private Sub CheckBox_brelok_home_gr6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_brelok_home_gr6.CheckedChanged

        radio_cfg(sensor - 1).home_group(5) = CheckBox_brelok_home_gr6.Checked


    End Sub

    Private Sub CheckBox_brelok_home_gr7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_brelok_home_gr7.CheckedChanged

        radio_cfg(sensor - 1).home_group(6) = CheckBox_brelok_home_gr7.Checked

    End Sub

    Private Sub CheckBox_brelok_home_gr8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_brelok_home_gr8.CheckedChanged

        radio_cfg(sensor - 1).home_group(7) = CheckBox_brelok_home_gr8.Checked

    End Sub

    ''' <summary>
    ''' Limits the field to at most four decimal digits and falls back to "1111". Each character is
    ''' scanned. At the first non-digit the text is cut to the digits before it, for example "12a4"
    ''' becomes "12". If the very first character is a non-digit, as in "a", the field becomes
    ''' "1111". Input longer than four digits, such as "12345", is not trimmed; the whole field is
    ''' reset to "1111".
    ''' </summary>
    Private Sub TextBox_midalio_kb_code_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_midalio_kb_code.TextChanged

        Try
            Dim data As String = TextBox_midalio_kb_code.Text

            If data <> "" Then
                Dim i As Integer
                For i = 1 To Len(data) Step 1
                    ' VB's And does not short-circuit, so all ten comparisons run for every
                    ' character. The condition is true only when the character is none of the
                    ' digits 0 to 9.
                    If Not (Mid(data, i, 1) = "0") And _
                    Not (Mid(data, i, 1) = "1") And _
                    Not (Mid(data, i, 1) = "2") And _
                    Not (Mid(data, i, 1) = "3") And _
                    Not (Mid(data, i, 1) = "4") And _
                    Not (Mid(data, i, 1) = "5") And _
                    Not (Mid(data, i, 1) = "6") And _
                    Not (Mid(data, i, 1) = "7") And _
                    Not (Mid(data, i, 1) = "8") And _
                    Not (Mid(data, i, 1) = "9") Then
                        ' Mid with length i - 1 keeps the valid prefix. When i is 1 this prefix is
                        ' empty, which the next line replaces with the default.
                        data = Mid(data, 1, i - 1)
                        If i = 1 Then
                            data = "1111"
                        End If
                        ' Setting Text raises TextChanged again, and the nested call checks the
                        ' shortened value before this call leaves the loop.
                        TextBox_midalio_kb_code.Text = data
                        Exit For
                    End If
                Next

                If data = "" Then
                Else
                    ' The length test uses the local data after any truncation, so "123456" is
                    ' fully reset, while "12x456" has already become "12" and is kept.
                    If Len(data) > 4 Then
                        TextBox_midalio_kb_code.Text = "1111"
                    End If
                End If
            Else

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps a port number of digits only, no larger than 65535. At the first non-digit the text is
    ''' cut to the digits before it, so "80a" becomes "80". A leading non-digit empties the field
    ''' instead of setting a default.
    ''' </summary>
    Private Sub TextBox_Port2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Port2.TextChanged

        Try
            Dim data As String = TextBox_Port2.Text

            If data.Equals("") = False Then
                Dim i As Integer
                For i = 1 To Len(data) Step 1
                    If Not (Mid(data, i, 1) = "0") And _
                        Not (Mid(data, i, 1) = "1") And _
                        Not (Mid(data, i, 1) = "2") And _
                        Not (Mid(data, i, 1) = "3") And _
                        Not (Mid(data, i, 1) = "4") And _
                        Not (Mid(data, i, 1) = "5") And _
                        Not (Mid(data, i, 1) = "6") And _
                        Not (Mid(data, i, 1) = "7") And _
                        Not (Mid(data, i, 1) = "8") And _
                        Not (Mid(data, i, 1) = "9") Then
                        data = Mid(data, 1, i - 1)
                        If i = 1 Then
                            data = ""
                        End If
                        TextBox_Port2.Text = data
                        Exit For
                    End If
                Next

                ' This assignment also raises TextChanged, but the nested call finds an empty
                ' string and does nothing.
                If data = "" Then
                    TextBox_Port2.Text = ""
                Else
                    ' Values above 65535 clear the field, a digit string beyond the Integer range
                    ' too.
                    If (CDbl(data) > 65535) Then
                        ' Example: "70000" gives 70000, which is more than 65535, so the field is
                        ' cleared. "8080" and "0080" are both kept as typed.
                        TextBox_Port2.Text = ""
                    End If
                End If
            Else

            End If
        Catch ex As Exception
            ' Conversion and other errors are only shown to the user; the field keeps whatever
            ' text it had when the error occurred.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Accepts only printable ASCII for the second server field and caps it at 31 characters. The
    ''' three ranges together form the single band 0x20 to 0x7E: space, digits, letters and
    ''' punctuation. Characters whose Asc code falls outside that band, such as control characters
    ''' or codes above 0x7E, cut the field at that position.
    ''' </summary>
    Private Sub TextBox_Server2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Server2.TextChanged

        Try
            Dim data As String = TextBox_Server2.Text

            If data.Equals("") = False Then
                Dim i As Integer
                For i = 1 To Len(data) Step 1
                    If Not (Len(data) = 0) Then
                        Dim n As Integer
                        n = Asc(Mid(data, i, 1))
                        If (n >= &H20 And n <= &H40) Or (n >= &H41 And n <= &H60) Or (n >= &H61 And n <= &H7E) Then


                        Else
                            ' The cut is taken from the control's current Text, not from the local
                            ' copy, and the assignment re-enters this handler with the shorter
                            ' value.
                            TextBox_Server2.Text = Mid(TextBox_Server2.Text, 1, i - 1)
                        End If
                    End If
                Next
                ' Runs after the character scan. Example: a 40-character host name keeps its first
                ' 31 characters.
                If Len(TextBox_Server2.Text) > 31 Then
                    TextBox_Server2.Text = Mid(TextBox_Server2.Text, 1, 31)
                Else
                End If

            Else

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Leaves the state-polling mode by switching Mode to UsbIdleMode and then sending
    ''' UsbIdle_Command on port. Start and get-state are then enabled again and both stop buttons
    ''' are disabled.
    ''' </summary>
    Private Sub Button_stop_state_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_stop_state.Click

        Try
            Mode = UsbIdleMode
            ' Mode is already changed before this call. If SendCommand throws, the Catch skips the
            ' button updates below, so the buttons stay as they were while Mode is idle.
            port.SendCommand(UsbIdle_Command)

            Button_start.Enabled = True
            Button_get_state.Enabled = True
            Button_stop.Enabled = False
            Button_stop_state.Enabled = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Uses the same digit filter as the keyboard-code field, with "0001" as the default. A leading
    ''' non-digit, or more than four digits such as "12345", sets the field to "0001". A non-digit
    ''' later in the text cuts it to the digits before it.
    ''' </summary>
    Private Sub TextBox_ID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_ID.TextChanged

        Try
            Dim data As String = TextBox_ID.Text

            If data <> "" Then
                Dim i As Integer
                For i = 1 To Len(data) Step 1
                    If Not (Mid(data, i, 1) = "0") And _
                    Not (Mid(data, i, 1) = "1") And _
                    Not (Mid(data, i, 1) = "2") And _
                    Not (Mid(data, i, 1) = "3") And _
                    Not (Mid(data, i, 1) = "4") And _
                    Not (Mid(data, i, 1) = "5") And _
                    Not (Mid(data, i, 1) = "6") And _
                    Not (Mid(data, i, 1) = "7") And _
                    Not (Mid(data, i, 1) = "8") And _
                    Not (Mid(data, i, 1) = "9") Then
                        data = Mid(data, 1, i - 1)
                        If i = 1 Then
                            data = "0001"
                        End If
                        TextBox_ID.Text = data
                        Exit For
                    End If
                Next

                If data = "" Then
                Else
                    If Len(data) > 4 Then
                        TextBox_ID.Text = "0001"
                    End If
                End If
            Else

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ComboBox_protocol_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_protocol.SelectedIndexChanged

        ' Only indices 2 and 3 pass both bounds, so the ID field is shown only for those two
        ' protocols.
        If ComboBox_protocol.SelectedIndex > 1 And ComboBox_protocol.SelectedIndex < 4 Then
            Label_ID.Visible = True
            TextBox_ID.Visible = True
        Else
            Label_ID.Visible = False
            TextBox_ID.Visible = False
        End If

        ' Index 4 fixes both ports at 3030 and locks them. Every other index unlocks them but
        ' leaves their current text unless a later branch below overwrites it.
        If ComboBox_protocol.SelectedIndex = 4 Then
            TextBox_Port1.Text = "3030"
            ' Each of these assignments also runs TextBox_Port2_TextChanged. "3030" passes its
            ' checks unchanged.
            TextBox_Port2.Text = "3030"
            TextBox_Port1.Enabled = False
            TextBox_Port2.Enabled = False
        Else
            TextBox_Port1.Enabled = True
            TextBox_Port2.Enabled = True
        End If

        ' Indices 1 and 0 load default port and server values and clear the secondary server and
        ' port. Indices 2 and 3 keep the user's values.
        If ComboBox_protocol.SelectedIndex = 1 Then
            TextBox_Port1.Text = "31200"
            TextBox_Port2.Text = ""
            TextBox_Server1.Text = "203.0.113.10"
            TextBox_Server2.Text = ""
        End If

        If ComboBox_protocol.SelectedIndex = 0 Then
            TextBox_Port1.Text = "80"
            TextBox_Port2.Text = ""
            TextBox_Server1.Text = "203.0.113.10"
            TextBox_Server2.Text = ""
        End If
    End Sub

    Private Sub ComboBox_oxr_vxod_type_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_oxr_vxod_type.SelectedIndexChanged

        ' Picks the tooltip that explains the arming input's behaviour. Index 0: the input going
        ' to minus arms the system and losing minus disarms it. Index 1 is the reverse. Index 2
        ' toggles the armed state on each pulse. Any other index, including -1, keeps the previous
        ' tooltip.
        If ComboBox_oxr_vxod_type.SelectedIndex = 0 Then
            ToolTip1.SetToolTip(ComboBox_oxr_vxod_type, "При появлении минуса на входе происходит постановка на охрану, при обрыве минуса - снятие с охраны")
        End If
        If ComboBox_oxr_vxod_type.SelectedIndex = 1 Then
            ToolTip1.SetToolTip(ComboBox_oxr_vxod_type, "При обрыве минуса на входе происходит постановка на охрану, при появлении минуса - снятие с охраны")
        End If
        If ComboBox_oxr_vxod_type.SelectedIndex = 2 Then
            ToolTip1.SetToolTip(ComboBox_oxr_vxod_type, "При каждом импульсе на входе (появление/исчезновение минуса) происходит изменение состояния охраны на противоположенное значение")
        End If

    End Sub

    ''' <summary>
    ''' Stores the loop type first and then updates the 24-hour checkbox and the help text. The
    ''' checkbox is hidden before the branches so that type 0, or no selection, leaves it hidden.
    ''' Types 1 to 3 show it with wording that matches what the wiring can detect.
    ''' </summary>
    Private Sub ComboBox_vxod_type_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_vxod_type.SelectedIndexChanged

        vxod_cfg(sensor - 1).type = ComboBox_vxod_type.SelectedIndex

        ' Hiding the checkbox does not clear it, so vxod_cfg(sensor - 1).kz_obriv_24h keeps its
        ' last value after switching to type 0.
        CheckBox_kz_obriv_24h.Visible = False

        If ComboBox_vxod_type.SelectedIndex = 0 Then
            ToolTip1.SetToolTip(ComboBox_vxod_type, "Контролируется: ТРЕВОГА/ВОССТАНОВЛЕНИЕ датчика. Тревожные контакты датчика подключаются напрямую к шлейфу (без резистора)")
        End If

        ' Type 1 is wired with a 3 kOhm resistor in series with the contacts, so only a short
        ' circuit can be reported.
        If ComboBox_vxod_type.SelectedIndex = 1 Then

            CheckBox_kz_obriv_24h.Visible = True
            CheckBox_kz_obriv_24h.Text = "круглосуточный контроль КЗ шлейфа"

            ToolTip1.SetToolTip(CheckBox_kz_obriv_24h, "Установите ""галку"" для ""круглосуточного"" контроля ""КОРОТКОГО ЗАМЫКАНИЯ"" шлейфа - оповещение как при ВКЛ, так и при ВЫКЛ охране группы, к которой принадлежит датчик")
            ToolTip1.SetToolTip(ComboBox_vxod_type, "Контролируется: ТРЕВОГА/ВОССТАНОВЛЕНИЕ датчика, КОРОТКОЕ ЗАМЫКАНИЕ шлейфа. Последовательно с тревожными контактами датчика устанавливается резистор номиналом 3кОм.")
        End If

        ' Type 2 adds a 2 kOhm resistor in parallel with the contacts, so an open loop can also be
        ' reported.
        If ComboBox_vxod_type.SelectedIndex = 2 Then

            CheckBox_kz_obriv_24h.Visible = True
            CheckBox_kz_obriv_24h.Text = "круглосуточный контроль КЗ, ОБРЫВ шлейфа"

            ToolTip1.SetToolTip(CheckBox_kz_obriv_24h, "Установите ""галку"" для ""круглосуточного"" контроля ""КОРОТКОГО ЗАМЫКАНИЯ"" и ""ОБРЫВА"" шлейфа - оповещение как при ВКЛ, так и при ВЫКЛ охране группы, к которой принадлежит датчик")
            ToolTip1.SetToolTip(ComboBox_vxod_type, "Контролируется: ТРЕВОГА/ВОССТАНОВЛЕНИЕ датчика, КОРОТКОЕ ЗАМЫКАНИЕ и ОБРЫВ шлейфа. Последовательно с тревожными контактами датчика устанавливается резистор номиналом 3кОм, паралельно тревожным контактам датчика устанавливается резистор номиналом 2кОм.")
        End If

        ' Type 3 has the same series resistor as type 2, but a 13 kOhm resistor in parallel with
        ' the whole loop instead of across the contacts.
        If ComboBox_vxod_type.SelectedIndex = 3 Then


            CheckBox_kz_obriv_24h.Visible = True
            CheckBox_kz_obriv_24h.Text = "круглосуточный контроль КЗ, ОБРЫВ шлейфа"

            ToolTip1.SetToolTip(CheckBox_kz_obriv_24h, "Установите ""галку"" для ""круглосуточного"" контроля ""КОРОТКОГО ЗАМЫКАНИЯ"" и ""ОБРЫВА"" шлейфа - оповещение как при ВКЛ, так и при ВЫКЛ охране группы, к которой принадлежит датчик")
            ToolTip1.SetToolTip(ComboBox_vxod_type, "Контролируется: ТРЕВОГА/ВОССТАНОВЛЕНИЕ датчика, КОРОТКОЕ ЗАМЫКАНИЕ и ОБРЫВ шлейфа. Последовательно с тревожными контактами датчика устанавливается резистор номиналом 3кОм, паралельно шлейфу устанавливается резистор номиналом 13кОм.")
        End If

    End Sub

    Private Sub Label_vxod_gr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label_vxod_gr.Click


    End Sub

    ''' <summary>
    ''' Stores the input mode before updating the tooltip. Mode 0 is a guarded input and mode 1 is a
    ''' pulse counter. Modes 2 to 4 arm or disarm the chosen groups by level or by pulse, in the
    ''' same way as the three arming-input types.
    ''' </summary>
    Private Sub ComboBox_vxod_mode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_vxod_mode.SelectedIndexChanged

        vxod_cfg(sensor - 1).mode = ComboBox_vxod_mode.SelectedIndex

        If ComboBox_vxod_mode.SelectedIndex = 0 Then
            ToolTip1.SetToolTip(ComboBox_vxod_mode, "Охранный вход")
        End If
        If ComboBox_vxod_mode.SelectedIndex = 1 Then
            ToolTip1.SetToolTip(ComboBox_vxod_mode, "Счетчик импульсов")
        End If
        If ComboBox_vxod_mode.SelectedIndex = 2 Then
            ToolTip1.SetToolTip(ComboBox_vxod_mode, "При появлении минуса на входе происходит постановка на охрану указанных Групп, при обрыве минуса - снятие с охраны")
        End If
        If ComboBox_vxod_mode.SelectedIndex = 3 Then
            ToolTip1.SetToolTip(ComboBox_vxod_mode, "При обрыве минуса на входе происходит постановка на охрану указанных Групп, при появлении минуса - снятие с охраны")
        End If
        If ComboBox_vxod_mode.SelectedIndex = 4 Then
            ToolTip1.SetToolTip(ComboBox_vxod_mode, "При каждом импульсе на входе (появление/исчезновение минуса) происходит изменение состояния охраны указанных Групп на противоположенное значение")
        End If

    End Sub

    ''' <summary>
    ''' Runs even while the checkbox is hidden, for example when the form sets Checked from code.
    ''' </summary>
    Private Sub CheckBox_kz_obriv_24h_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_kz_obriv_24h.CheckedChanged

        vxod_cfg(sensor - 1).kz_obriv_24h = CheckBox_kz_obriv_24h.Checked

    End Sub

    ''' <summary>
    ''' Keeps a code of at most five binary digits, with "00000" as the default. Example: "01201" is
    ''' cut to "01", "2" becomes "00000", and "010101", which is longer than five, is reset to
    ''' "00000". Unlike the other text filters, this one has no Try block.
    ''' </summary>
    Private Sub TextBox_tx_code_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_tx_code.TextChanged

        Dim data As String = TextBox_tx_code.Text

        If data <> "" Then
            Dim i As Integer
            For i = 1 To Len(data) Step 1
                If Not (Mid(data, i, 1) = "0") And _
                Not (Mid(data, i, 1) = "1") Then
                    data = Mid(data, 1, i - 1)
                    If i = 1 Then
                        data = "00000"
                    End If
                    TextBox_tx_code.Text = data
                    Exit For
                End If
            Next

            If data = "" Then
            Else
                If Len(data) > 5 Then
                    TextBox_tx_code.Text = "00000"
                End If
            End If
        Else

        End If

    End Sub

    ''' <summary>
    ''' Structure fields start as Nothing, so group must be given an array with New before any
    ''' element is read or written.
    ''' </summary>
    Public Structure IButton_str
        Public code As String
        Public group As Boolean()
    End Structure

    Public Delegate Sub ReadDataCallback(ByVal RXBuffer As Byte(), ByVal len As Integer)

    ''' <summary>
    ''' Holds a phone number, its group flags and per-number permission flags. group must be
    ''' allocated before use, as in the other records.
    ''' </summary>
    Public Structure owner_str
        Public phone As String
        Public group As Boolean()

        Public all_sms As Boolean    'Получать все уведомления по СМС
        Public ring As Boolean       'Звонить при тревогах
        Public answer As Boolean     'Прослушивать входные сигналы тревог
        Public output As Boolean     'Управлять выходными реле командами DTMF
        Public timeout As Boolean    'Управлять выходами с таймаутом
        Public sms_arm As Boolean
        Public sms_disarm As Boolean
        Public sms_denied As Boolean
        Public dtmf_denied As Boolean
        Public sms_jumming As Boolean
        Public sms_fraud As Boolean
        Public arm_callback As Boolean


    End Structure

    ''' <summary>
    ''' home_group is written by the group checkboxes at indices 4 to 7, so each record needs an
    ''' array of at least eight elements.
    ''' </summary>
    Public Structure radio_str
        Public code As String
        Public name As String
        Public group As Boolean()
        Public arm_group As Boolean()
        Public disarm_group As Boolean()
        Public home_group As Boolean()
        Public delay As Integer
        Public silent As Boolean
        Public _24h As Boolean
        Public Tmin As Integer
        Public Tmax As Integer
        Public Tn As Integer
        Public timeout As Integer   'Таймаут тревоги, до повторной отправки, в секунду
        Public sms As Boolean
        Public ring As Boolean
        Public hyst As Integer
    End Structure

    Public Structure termo_str
        Public code As String
        Public name As String
        Public group As Boolean()
        Public silent As Boolean
        Public _24h As Boolean
        Public Tmin As Integer
        Public Tmax As Integer
        Public Tn As Integer
        Public hyst As Integer
    End Structure

    ''' <summary>
    ''' type holds ComboBox_vxod_type's index, 0 to 3, and mode holds ComboBox_vxod_mode's index, 0
    ''' to 4. Either can be -1 when nothing is selected.
    ''' </summary>
    Public Structure vxod_str
        Public vxod_ok As String
        Public vxod_no As String
        Public vxod_low As String
        Public group As Boolean()
        Public delay As Integer
        Public silent As Boolean
        Public _24h As Boolean
        Public timeout As Integer
        Public filtr As Integer
        Public filtr_low As Integer
        Public norma_event As Boolean
        Public invert As Boolean
        Public sms As Boolean
        Public ring As Boolean

        Public kz As Boolean
        Public obriv As Boolean

        Public type As Integer
        Public mode As Integer
        ''' <summary>
        ''' Written directly from CheckBox_kz_obriv_24h and only shown to the user for types 1 to 3,
        ''' but the value is kept for every type.
        ''' </summary>
        Public kz_obriv_24h As Boolean

        Public pulse As Integer

    End Structure

    ''' <summary>
    ''' Like the other records, group is Nothing until the code assigns an array to it.
    ''' </summary>
    Public Structure vyxod_str
        Public func As Integer
        Public state As Boolean
        Public pulse_len As Integer
        Public group As Boolean()
        Public invert As Boolean
    End Structure
End Class

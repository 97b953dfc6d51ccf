' Handles packets from the device's serial link in the main form and drives the monitoring buttons
' that start and stop it. ReadData dispatches each packet by the shared Mode field. Depending on
' Mode it saves or verifies configuration data, shows input states, reads the HW, IMEI and SW
' identity in a chain, or logs debug text and hands it to Monitoring_midalio, which turns signal
' level and input flags into label text and colours. The button handlers set Mode before sending a
' command, so the reply that follows lands in the matching block. File_Name_load, File_Name_log,
' HW, IMEI and SW are shared between these methods and the rest of the form.
Imports System.IO
Imports System.Text

Partial Public Class Form_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' In Monitoring_midalio these four constants are used as 1-based character positions within
    ''' the text that follows "Inputs: ".
    ''' </summary>
    Private Const DISARMED_EVENT As Integer = 33
    Private Const EXT_POWER_OFF_EVENT As Integer = 35
    Private Const TAMPER_ALARM_EVENT As Integer = 37
    Private Const Balance_len As Integer = 19



    ''' <summary>
    ''' Runs for every received packet. A call from another thread is re-posted to the UI thread
    ''' with Invoke, so the UI work happens only on that second pass. Mode is read again before each
    ''' block, so a handler that switches Mode to UsbIdleMode keeps later blocks from acting on the
    ''' same packet.
    ''' </summary>
    Private Sub ReadData(ByVal RXBuffer() As Byte, ByVal len As Integer)
        ' Any exception in any block, such as an Invoke failure or a file error, is shown in a
        ' message box and the rest of the packet is dropped; Mode keeps whatever value it had when
        ' the exception occurred.
        Try
            If Mode = DownloadConfigMode Then                                        'Если записываем настройки в прибор
                If Button_download.InvokeRequired Then
                    Dim d As New ReadDataCallback(AddressOf ReadData)
                    ' Invoke blocks the port thread until the UI pass returns, so the Mode checks
                    ' that follow on this thread already see any change that pass made.
                    Me.Invoke(d, New Object() {RXBuffer, len})
                Else
                    Dim MS As String
                    ' The whole packet is taken as the reply, so "Ok", "No" and "Er" must arrive
                    ' alone in one packet; any other text is shown unchanged in the message box.
                    MS = Encoding.UTF8.GetString(RXBuffer, 0, len)
                    If MS = "Ok" Then                           'настройки записаны успешно
                        MS = "Настройки записаны успешно"
                        ' Config is appended to the file only after the device answers "Ok", so a
                        ' failed write leaves the file as it was.
                        Using fs As New FileStream(File_Name_load, FileMode.Append)     'Записываем настройки в файл
                            fs.Write(Config, 0, Config.Length)
                        End Using
                    ElseIf MS = "No" Then                       'ошибка кс
                        MS = "ОШИБКА КОНТРОЛЬНОЙ СУММЫ!!!"
                    ElseIf MS = "Er" Then                       'ошибка записи в память прибора
                        MS = "ОШИБКА ЗАПИСИ В ПАМЯТЬ ПРИБОРА!!!"
                    End If
                    MsgBox(MS)
                    ' Mode goes to UsbIdleMode before "e" is sent, so no reply to it reaches a handler.
                    Mode = UsbIdleMode
                    port.SendCommand(UsbIdle_Command)
                    ' The button is re-enabled after any reply, including the error ones, so the
                    ' user can try the write again.
                    Button_download.Enabled = True
                End If

            End If

            If Mode = UploadConfigMode Then                            'если считываем настройки 
                If Button_upload.InvokeRequired Then
                    Dim d As New ReadDataCallback(AddressOf ReadData)
                    Me.Invoke(d, New Object() {RXBuffer, len})
                Else
                    ' Each packet is appended as it arrives, and progress is the file length over
                    ' Config_len; for example, a file holding half of Config_len bytes shows 50%
                    ' on the button.
                    Using fs As New FileStream(File_Name_load, FileMode.Append)    'считанные настройки пишем в файл
                        fs.Write(RXBuffer, 0, len)
                        Button_upload.Text = Math.Round(fs.Length * 100 / Config_len) & "%"
                    End Using

                    ' Once the file holds at least Config_len bytes the transfer is complete. Mode
                    ' goes idle before "e" is sent so later replies are ignored, and the first
                    ' Config.Length bytes of the file are read back into Config for checking.
                    Using fs As FileStream = File.OpenRead(File_Name_load)
                        If fs.Length >= Config_len Then
                            Mode = UsbIdleMode
                            port.SendCommand(UsbIdle_Command)
                            fs.Read(Config, 0, Config.Length)
                            ' show_config runs only when Check_config passes, so data with a bad
                            ' checksum is not displayed.
                            If Not Check_config() Then                  'проверяем контрольную сумму
                                MsgBox("ОШИБКА КОНТРОЛЬНОЙ СУММЫ!!!")
                            Else
                                MsgBox("Настройки считаны успешно")
                                show_config() 'если кс верна, то отбражаем 
                            End If
                            ' The button is re-enabled and its caption restored only when the
                            ' transfer completes; until then it keeps showing the percentage.
                            Button_upload.Enabled = True
                            Button_upload.Text = "Считать настройки"
                        End If
                    End Using

                End If
            End If

            If Mode = StateMode Then                                    'Если считываем состояние входов
                If Label_state.InvokeRequired Then
                    Dim d As New ReadDataCallback(AddressOf ReadData)
                    Me.Invoke(d, New Object() {RXBuffer, len})
                Else
                    ' Each packet replaces the label text; nothing is kept from earlier packets.
                    Label_state.Text = "Состояние входов: " & Encoding.ASCII.GetString(RXBuffer, 0, len)
                End If
            End If

            If Mode = SWConfigMode Or Mode = HandshakeMode Or Mode = IMEIMode Then         'Если считываем версию устройства
                If Label_version.InvokeRequired Then
                    Dim d As New ReadDataCallback(AddressOf ReadData)
                    Me.Invoke(d, New Object() {RXBuffer, len})
                Else
                    ' The identity is read as a chain: HW (HandshakeMode), then "I" for IMEI
                    ' (IMEIMode), then "h" for SW (SWConfigMode). The HW step overwrites
                    ' Label_version and the next two append to it, so this order must be kept.
                    If Mode = HandshakeMode Then                         'считывание информации об устройстве: hardware
                        HW = Encoding.ASCII.GetString(RXBuffer, 0, len)
                        ' "HW:MIDALIO-U2" becomes "MIDALIO-U2". A reply without the prefix, or
                        ' with nothing after it, becomes "_".
                        If Mid(HW, 1, 3) = "HW:" And HW.Length > 3 Then
                            HW = Mid(HW, 4, HW.Length - 3)
                        Else
                            HW = "_"
                        End If

                        ' Any other HW value leaves the device type unchanged. Index 0 also
                        ' enables the inputs 5-8 display in Monitoring_midalio.
                        If HW = "MIDALIO-U2" Then
                            ComboBox_device_type.SelectedIndex = 1
                        End If
                        If HW = "MIDALIO-PRO" Then
                            ComboBox_device_type.SelectedIndex = 0
                        End If
                        Label_version.Text = "HW: " & HW

                        ' Mode is advanced before the command is sent, so the IMEI reply, which
                        ' comes back through ReadData, already finds IMEIMode.
                        Mode = IMEIMode
                        port.SendCommand(IMEI_Command)                       'считывание информации об устройстве: IMEI
                    ElseIf Mode = IMEIMode Then
                        ' Parsed the same way as HW: "IMEI:" followed by at least one character is
                        ' kept without the prefix, and anything else becomes "_".
                        IMEI = Encoding.ASCII.GetString(RXBuffer, 0, len)
                        If Mid(IMEI, 1, 5) = "IMEI:" And IMEI.Length > 5 Then
                            IMEI = Mid(IMEI, 6, IMEI.Length - 5)
                        Else
                            IMEI = "_"
                        End If

                        Label_version.Text = Label_version.Text & ", IMEI: " & IMEI

                        Mode = SWConfigMode
                        port.SendCommand(SW_Command)                       'считывание информации об устройстве: SW
                    Else
                        ' A reply in SWConfigMode ends the chain but leaves Mode at SWConfigMode,
                        ' so any further packet is again taken as an SW reply and appended to
                        ' Label_version.
                        SW = Encoding.ASCII.GetString(RXBuffer, 0, len)
                        If Mid(SW, 1, 3) = "SW:" And SW.Length > 3 Then
                            SW = Mid(SW, 4, SW.Length - 3)
                        Else
                            SW = "_"
                        End If
                        Label_version.Text = Label_version.Text & ", SW: " & SW
                        ' Mid from position 2 drops the first character of each string, so SW and
                        ' Version are compared from their second character on; for example, "v1.2"
                        ' and "V1.2" count as equal.
                        If Mid(SW, 2) <> Mid(Version, 2) Then
                            MsgBox("Версия ПО прибора не совпадает с версией Конфигуратора!!! Обновите ПО прибора.")
                        End If
                    End If

                End If
            End If

            If Mode = DebugMode Then                                     'Если читаем информацию с прибора
                If RichTextBox1.InvokeRequired Then
                    Dim d As New ReadDataCallback(AddressOf ReadData)
                    Me.Invoke(d, New Object() {RXBuffer, len})
                Else
                    ' The raw bytes go to the log file before any parsing, so the log keeps the
                    ' packet whatever the parsing does.
                    Using fs As New FileStream(File_Name_log, FileMode.Append)
                        fs.Write(RXBuffer, 0, len)
                    End Using

                    ' Only the current packet is parsed, so a "+CSQ: " or "Inputs: " line is
                    ' recognised only when it arrives whole within one packet.
                    Label_current_data.Text = Encoding.ASCII.GetString(RXBuffer, 0, len)
                    Monitoring_midalio(Label_current_data.Text)

                    RichTextBox1.Text = RichTextBox1.Text & Encoding.ASCII.GetString(RXBuffer, 0, len)


                    ' When the text exceeds PAGE_SIZE, Mid from position 512 drops the first 511
                    ' characters. This happens once per packet, so a packet longer than 511
                    ' characters can leave the text still above PAGE_SIZE.
                    If RichTextBox1.Text.Length <= PAGE_SIZE Then
                    Else
                        RichTextBox1.Text = Mid(RichTextBox1.Text, 512)
                    End If
                    ' Moving the caret to the end and scrolling to it keeps the newest text in
                    ' view.
                    RichTextBox1.SelectionStart = RichTextBox1.Text.Length
                    RichTextBox1.Select()
                    RichTextBox1.ScrollToCaret()
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Looks for the GSM signal report and the input state string separately in one text packet, so
    ''' a packet may update either group of labels, both, or neither.
    ''' </summary>
    Private Sub Monitoring_midalio(ByVal data As String)

        Dim Start As Integer = 0
        Dim pattern, result As String

        Try

            pattern = "+CSQ: "
            Start = InStr(data, pattern)

            ' InStr is 1-based and returns 0 when the pattern is absent, so the GSM label stays
            ' unchanged when the packet has no "+CSQ: ".
            If Start > 0 Then
                ' result starts right after "+CSQ: " and is then cut at the first comma; for
                ' example, "+CSQ: 7,0" leaves "7", which falls in the low band at -110 + 14 = -96
                ' dBm.
                result = Mid(data, Start + Len(pattern), Len(data) - Len(pattern))
                pattern = ","
                Start = InStr(result, pattern)
                If Start > 0 Then
                    ' If the text before the comma is not a number, CInt below throws. The Catch
                    ' then shows the message, and the Inputs part of this packet is skipped.
                    result = Mid(result, 1, Start - 1)
                    Label_GSM_level.Text = "Уровень GSM: "
                    ' Example: "+CSQ: 23,99" gives 23, which is above 17, so the level is high at
                    ' -110 + 2*23 = -64 dBm. A value of zero or less, or 99 (level not known), is
                    ' shown as no network.
                    If CInt(result) = 99 Then
                        Label_GSM_level.Text = Label_GSM_level.Text & "НЕТ СЕТИ, RSSI=" & result
                    ElseIf CInt(result) > 17 Then
                        Label_GSM_level.Text = Label_GSM_level.Text & "ВЫСОКИЙ, RSSI=" & result & " ( " & (-110 + 2 * CInt(result)) & "dBm)"
                    ElseIf CInt(result) > 9 Then
                        Label_GSM_level.Text = Label_GSM_level.Text & "СРЕДНИЙ, RSSI=" & result & " ( " & (-110 + 2 * CInt(result)) & "dBm)"
                    ElseIf CInt(result) > 0 Then
                        Label_GSM_level.Text = Label_GSM_level.Text & "НИЗКИЙ, RSSI=" & result & " ( " & (-110 + 2 * CInt(result)) & "dBm)"
                    Else
                        Label_GSM_level.Text = Label_GSM_level.Text & "НЕТ СЕТИ, RSSI=" & result & " ( " & (-110 + 2 * CInt(result)) & "dBm)"
                    End If
                Else
                    ' Without a comma the label is reset to its bare caption instead of keeping an
                    ' old reading.
                    Label_GSM_level.Text = "Уровень GSM: "
                End If
            End If

            'INPUT STATE 
            pattern = "Inputs: "
            Start = InStr(data, pattern)

            If Start > 0 Then
                ' result is everything after "Inputs: ". Each flag is one character at a fixed
                ' 1-based position, and only "1" counts as set.
                result = Mid(data, Start + Len(pattern), Len(data) - Len(pattern))

                ' At least 32 characters are needed for the basic states. Input 1 is at position
                ' 31, input 2 at TAMPER_KB1_NORMA_EVENT, inputs 3 and 4 at 27 and 25, and inputs 5
                ' to 8 at 23, 21, Balance_len (19) and 17. A "1" shows that input's vxod_no text
                ' from vxod_cfg on red; any other character shows its vxod_ok text on green.
                If Len(result) >= 32 Then
                    If Mid(result, 31, 1) = "1" Then
                        Label_input_1_state.Text = vxod_cfg(0).vxod_no
                        Label_input_1_state.BackColor = Color.Red
                    Else
                        Label_input_1_state.Text = vxod_cfg(0).vxod_ok
                        Label_input_1_state.BackColor = Color.LightGreen
                    End If

                    If Mid(result, TAMPER_KB1_NORMA_EVENT, 1) = "1" Then
                        Label_input_2_state.Text = vxod_cfg(1).vxod_no
                        Label_input_2_state.BackColor = Color.Red
                    Else
                        Label_input_2_state.Text = vxod_cfg(1).vxod_ok
                        Label_input_2_state.BackColor = Color.LightGreen
                    End If
                    If Mid(result, 27, 1) = "1" Then
                        Label_input_3_state.Text = vxod_cfg(2).vxod_no
                        Label_input_3_state.BackColor = Color.Red
                    Else
                        Label_input_3_state.Text = vxod_cfg(2).vxod_ok
                        Label_input_3_state.BackColor = Color.LightGreen
                    End If
                    If Mid(result, 25, 1) = "1" Then
                        Label_input_4_state.Text = vxod_cfg(3).vxod_no
                        Label_input_4_state.BackColor = Color.Red
                    Else
                        Label_input_4_state.Text = vxod_cfg(3).vxod_ok
                        Label_input_4_state.BackColor = Color.LightGreen
                    End If

                    ' When the device type is not index 0, the labels for inputs 5 to 8 keep
                    ' whatever they showed before.
                    If ComboBox_device_type.SelectedIndex = 0 Then
                        If Mid(result, 23, 1) = "1" Then
                            Label_input_5_state.Text = vxod_cfg(4).vxod_no
                            Label_input_5_state.BackColor = Color.Red
                        Else
                            Label_input_5_state.Text = vxod_cfg(4).vxod_ok
                            Label_input_5_state.BackColor = Color.LightGreen
                        End If

                        If Mid(result, 21, 1) = "1" Then
                            Label_input_6_state.Text = vxod_cfg(5).vxod_no
                            Label_input_6_state.BackColor = Color.Red
                        Else
                            Label_input_6_state.Text = vxod_cfg(5).vxod_ok
                            Label_input_6_state.BackColor = Color.LightGreen
                        End If

                        If Mid(result, Balance_len, 1) = "1" Then
                            Label_input_7_state.Text = vxod_cfg(6).vxod_no
                            Label_input_7_state.BackColor = Color.Red
                        Else
                            Label_input_7_state.Text = vxod_cfg(6).vxod_ok
                            Label_input_7_state.BackColor = Color.LightGreen
                        End If

                        If Mid(result, 17, 1) = "1" Then
                            Label_input_8_state.Text = vxod_cfg(7).vxod_no
                            Label_input_8_state.BackColor = Color.Red
                        Else
                            Label_input_8_state.Text = vxod_cfg(7).vxod_ok
                            Label_input_8_state.BackColor = Color.LightGreen
                        End If

                    End If
                End If

                ' The fault flags are appended to the text set above and turn the label pink,
                ' replacing red or green. A label can end with both " KZ" and " OBRIV".
                If Len(result) >= OWNER8_PHONE_W8 Then
                    ' Input 1 reads KZ at OWNER8_PHONE_W7 and OBRIV at 47. Inputs 2 to 4 follow
                    ' with OWNER8_PHONE_W5 and 45, OWNER8_PHONE_W3 and 43, and OWNER8_PHONE_W1 and
                    ' 41.
                    If Mid(result, OWNER8_PHONE_W7, 1) = "1" Then
                        Label_input_1_state.Text = Label_input_1_state.Text & " KZ"
                        Label_input_1_state.BackColor = Color.LightPink
                    End If

                    If Mid(result, 47, 1) = "1" Then
                        Label_input_1_state.Text = Label_input_1_state.Text & " OBRIV"
                        Label_input_1_state.BackColor = Color.LightPink
                    End If
                    If Mid(result, OWNER8_PHONE_W5, 1) = "1" Then
                        Label_input_2_state.Text = Label_input_2_state.Text & " KZ"
                        Label_input_2_state.BackColor = Color.LightPink
                    End If

                    If Mid(result, 45, 1) = "1" Then
                        Label_input_2_state.Text = Label_input_2_state.Text & " OBRIV"
                        Label_input_2_state.BackColor = Color.LightPink
                    End If
                    If Mid(result, OWNER8_PHONE_W3, 1) = "1" Then
                        Label_input_3_state.Text = Label_input_3_state.Text & " KZ"
                        Label_input_3_state.BackColor = Color.LightPink
                    End If
                    If Mid(result, 43, 1) = "1" Then
                        Label_input_3_state.Text = Label_input_3_state.Text & " OBRIV"
                        Label_input_3_state.BackColor = Color.LightPink
                    End If
                    If Mid(result, OWNER8_PHONE_W1, 1) = "1" Then
                        Label_input_4_state.Text = Label_input_4_state.Text & " KZ"
                        Label_input_4_state.BackColor = Color.LightPink
                    End If
                    If Mid(result, 41, 1) = "1" Then
                        Label_input_4_state.Text = Label_input_4_state.Text & " OBRIV"
                        Label_input_4_state.BackColor = Color.LightPink
                    End If


                    ' For inputs 5 to 8 the KZ positions are 55, 53, 51 and 49, and the OBRIV
                    ' positions are 39, 37, 35 and 33; the last three come from the constants
                    ' declared at the top.
                    If ComboBox_device_type.SelectedIndex = 0 Then
                        If Mid(result, 55, 1) = "1" Then
                            Label_input_5_state.Text = Label_input_5_state.Text & " KZ"
                            Label_input_5_state.BackColor = Color.LightPink
                        End If
                        If Mid(result, 39, 1) = "1" Then
                            Label_input_5_state.Text = Label_input_5_state.Text & " OBRIV"
                            Label_input_5_state.BackColor = Color.LightPink
                        End If

                        If Mid(result, 53, 1) = "1" Then
                            Label_input_6_state.Text = Label_input_6_state.Text & " KZ"
                            Label_input_6_state.BackColor = Color.LightPink
                        End If
                        If Mid(result, TAMPER_ALARM_EVENT, 1) = "1" Then
                            Label_input_6_state.Text = Label_input_6_state.Text & " OBRIV"
                            Label_input_6_state.BackColor = Color.LightPink
                        End If

                        If Mid(result, 51, 1) = "1" Then
                            Label_input_7_state.Text = Label_input_7_state.Text & " KZ"
                            Label_input_7_state.BackColor = Color.LightPink
                        End If
                        If Mid(result, EXT_POWER_OFF_EVENT, 1) = "1" Then
                            Label_input_7_state.Text = Label_input_7_state.Text & " OBRIV"
                            Label_input_7_state.BackColor = Color.LightPink
                        End If
                        If Mid(result, 49, 1) = "1" Then
                            Label_input_8_state.Text = Label_input_8_state.Text & " KZ"
                            Label_input_8_state.BackColor = Color.LightPink
                        End If
                        If Mid(result, DISARMED_EVENT, 1) = "1" Then
                            Label_input_8_state.Text = Label_input_8_state.Text & " OBRIV"
                            Label_input_8_state.BackColor = Color.LightPink
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' A parse error is shown here without being rethrown, so ReadData still goes on to
            ' update the log view for the same packet.
            MsgBox(ex.Message)
        End Try
    End Sub




    Private Sub Button_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_exit.Click
        ' Errors while closing the port are swallowed so the exit goes ahead; End then stops the
        ' whole application at once.
        Try
            If port.IsOpen Then
                port.Close()
            End If
        Catch ex As Exception

        End Try
        End
    End Sub

    Private Sub Find_Ports()
        Try
            ' Setting SelectedIndex to 0 inside the loop leaves the first port selected
            ' afterwards. With no ports the list stays empty and nothing is selected.
            ComboBox_port.Items.Clear()
            For Each str As String In IO.Ports.SerialPort.GetPortNames
                ComboBox_port.Items.Add(str)
                ComboBox_port.SelectedIndex = 0
            Next str
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button_start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_start.Click
        Try

            ' DateTime converts to text using the current culture. Colons, spaces, dots and slashes
            ' become "-" so the stamp is valid in a file name.
            Dim TimeDate As DateTime = DateTime.Now
            Dim str As String = Replace(TimeDate, ":", "-")
            str = Replace(str, " ", "-")
            str = Replace(str, ".", "-")
            str = Replace(str, "/", "-")

            ' The log name joins the path, then HW, IMEI and SW from the handshake with their dots
            ' turned into underscores, then the stamp. For example, HW "MIDALIO-U2", IMEI "_" and
            ' SW "1.0" give a name starting "MIDALIO-U2___1_0_log_", followed by the stamp and
            ' ".txt".
            File_Name_log = Label_path.Text & "\" & Replace(HW, ".", "_") & "_" & Replace(IMEI, ".", "_") & "_" & Replace(SW, ".", "_") & "_log_" & str & ".txt"
            ' Mode is set before the command is sent, so the first reply is already handled by the
            ' DebugMode block of ReadData.
            Mode = DebugMode
            port.SendCommand(Debug_Command)
            ' The start and state buttons stay disabled until Stop re-enables them, so a second
            ' log cannot be started over the running one.
            Button_start.Enabled = False
            Button_get_state.Enabled = False
            Button_stop.Enabled = True
            Button_stop_state.Enabled = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button_stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_stop.Click
        Try
            ' After "e", UsbIdleMode makes ReadData ignore any further packets.
            Mode = UsbIdleMode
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
    ''' Performs the same steps as Button_start_Click: it opens a new timestamped log name, sets
    ''' DebugMode, sends Debug_Command and sets the same button states.
    ''' </summary>
    Private Sub Button_get_state_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_get_state.Click
        Try

            Dim TimeDate As DateTime = DateTime.Now
            Dim str As String = Replace(TimeDate, ":", "-")
            str = Replace(str, " ", "-")
            str = Replace(str, ".", "-")
            str = Replace(str, "/", "-")

            File_Name_log = Label_path.Text & "\" & Replace(HW, ".", "_") & "_" & Replace(IMEI, ".", "_") & "_" & Replace(SW, ".", "_") & "_log_" & str & ".txt"
            Mode = DebugMode
            port.SendCommand(Debug_Command)
            Button_start.Enabled = False
            Button_get_state.Enabled = False
            Button_stop.Enabled = True
            Button_stop_state.Enabled = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class

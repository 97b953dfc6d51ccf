' Turns the form's current settings into the Config byte image, in one method that rebuilds it
' from scratch each time. It first clears the lower part and fills the upper part with
' IN_7_8_GROUP_W. It then writes fixed text slots, sensor names, single-byte values, bit masks and
' split 16-bit values at fixed addresses. From address 4100 it appends four-byte keyed records
' through a moving write cursor. Values come from the vxod_cfg, vyxod_cfg, radio_cfg, termo_cfg,
' owner_cfg and IButton_cfg arrays and from form controls, and invalid codes are corrected or
' cleared in those same places with a message box. An XOR over bytes 0 to 8191 goes to 8192 last,
' so every other byte must be final before that step.
Partial Public Class Form_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Needs Config to hold indices 0 to 8192; the two fill loops cover that whole range, so no
    ''' byte from an earlier call survives a completed pass. Besides Config, it may rewrite
    ''' TextBox_ID, TextBox_midalio_kb_code, TextBox_force_code, TextBox_tx_code and TextBox_code,
    ''' and the code fields of termo_cfg, IButton_cfg and radio_cfg. It can open several message
    ''' boxes in one pass. Its only failure signal is the rethrown exception.
    ''' </summary>
    Private Sub refresh_config()                         ' перезаполняем массив данными значений по умолчанию
        ' tmp_address is the write cursor of the keyed record area. tmp_int, tmp_int2, tmp_int3
        ' and tmp_int5 collect masks and byte pairs. k counts the bytes already copied for the
        ' current text, so it also marks where that text's separator and terminator go.
        Dim i, tmp_int, tmp_len, j, k, tmp_int2, tmp_int3, tmp_address, tmp_int5 As Integer
        Dim temp_str As String
        Dim checksum As Byte
        ' Any exception below jumps straight to the Catch. Typical causes are non-numeric text in
        ' a numeric box, a value outside 0 to 255 given to CByte, or a bad hex digit in a sensor
        ' code. The Catch passes it on, so the caller shows it and neither saves nor sends the
        ' half-built image, whose checksum at 8192 is not recomputed for this pass.
        Try

            ' Both loop bounds are inclusive, so the two loops together cover every index from 0
            ' to 8192 and overlap at 4096. The second loop wins at 4096, and the header step
            ' further down sets it back to zero.
            For i = 0 To 4096 Step 1                ' все обнуляем
                Config(i) = &H0
            Next

            ' Everything from 4096 up starts as IN_7_8_GROUP_W, including the record area and the
            ' checksum slot. A record slot that is never reached keeps this fill value, and so
            ' does each record the code skips below.
            For i = 4096 To 8192 Step 1                ' все пустое инициализируем
                Config(i) = IN_7_8_GROUP_W
            Next

            ' The header bytes are written after both fills, so the fill values at these addresses
            ' are replaced rather than kept.
            Config(max_adc) = 18                   ' код микроконтроллера
            Config(4094) = &H34                    ' код программы раздельно

            Config(4093) = OWNER_3_4_GROUP_W               ' владельцы-группы
            Config(FLASH_VALIDITY_ADDRESS_START) = 120                  ' состояние данных во флеш
            ' 4096 and 4097 go back to zero after the fill. 4098 and 4099 get IN_7_8_GROUP_W
            ' again, the value the fill already put there. The keyed records start at 4100, right
            ' after these four bytes.
            Config(4096) = &H0                    ' начальная позиция текущего номера в буфере-костыль
            Config(4097) = &H0                    ' длина циклического буфера
            Config(4098) = IN_7_8_GROUP_W                  ' Группы охраны входов 8 7 6 5 4 3 2 1
            Config(4099) = IN_7_8_GROUP_W

            ' Inputs 0 to 7 each own two 32-byte text slots: the vxod_ok text at 64*i and the
            ' vxod_no text at 64*i + 32. For input 2 these start at 128 and 160. A text is stored
            ' as its character codes, then the devision byte, then a zero. A text of up to 30
            ' characters stays inside its slot, and a longer one runs into the following slot.
            For i = 0 To 7 Step 1                   ' заполняем таблицу входов по умолчанию
                ' охрана
                tmp_len = vxod_cfg(i).vxod_ok.Length() - 1                ' длина строки постановки на охрану
                ' k ends equal to the text length, so the separator lands right after the last
                ' character and the zero right after that. An empty text gives the separator at
                ' offset 0 and the zero at offset 1.
                k = 0
                For j = 0 To tmp_len Step 1
                    ' Mid is 1-based, hence j + 1. Asc gives the character's code in the system
                    ' ANSI code page, so letters outside ASCII get codes that depend on that code
                    ' page.
                    Config(0 + 2 * i * 32 + j) = Asc(Mid(vxod_cfg(i).vxod_ok, j + 1, 1))   ' запись "охраняется"
                    k = k + 1
                Next
                Config(0 + 2 * i * 32 + k) = devision                  ' запись "разделителя"
                k = k + 1
                Config(0 + 2 * i * 32 + k) = &H0                  ' запись "конца сообщения (строки)"

                ' норма
                tmp_len = vxod_cfg(i).vxod_no.Length() - 1                ' длина строки снятия охраны
                ' Same copy rule, one slot further on: (2*i + 1)*32 is 64*i + 32. Input 7's normal
                ' text therefore ends its slot at byte 511.
                k = 0
                For j = 0 To tmp_len Step 1
                    Config(0 + (2 * i + 1) * 32 + j) = Asc(Mid(vxod_cfg(i).vxod_no, j + 1, 1))   ' запись "НЕохраняется"
                    k = k + 1
                Next
                Config(0 + (2 * i + 1) * 32 + k) = devision                  ' запись "разделителя"
                k = k + 1
                Config(0 + (2 * i + 1) * 32 + k) = &H0                  ' запись "конца сообщения (строки)"
            Next
            ' тампер кб1
            temp_str = "TAMPER KB1 TREVOGA"
            ' The fixed texts and the texts of vxod_cfg(8) and vxod_cfg(9) fill eleven consecutive
            ' 32-byte slots from 896 to 1216. Each uses the same text, devision, zero layout.
            ' Bytes 512 to 895 get nothing here and keep the zero from the first fill.
            tmp_len = temp_str.Length() - 1
            k = 0
            For j = 0 To tmp_len Step 1
                ' First slot, 896: the alarm text for the first tamper. The normal text for the
                ' same tamper follows at 928.
                Config(896 + j) = Asc(Mid(temp_str, j + 1, 1))   ' запись 
                k = k + 1
            Next
            Config(896 + k) = devision                  ' запись "разделителя"
            k = k + 1
            Config(896 + k) = &H0                  ' запись "конца сообщения (строки)"
            ' тампер кб1
            temp_str = "TAMPER KB1 NORMA"
            tmp_len = temp_str.Length() - 1
            k = 0
            For j = 0 To tmp_len Step 1
                Config(928 + j) = Asc(Mid(temp_str, j + 1, 1))   ' запись 
                k = k + 1
            Next
            Config(928 + k) = devision                  ' запись "разделителя"
            k = k + 1
            Config(928 + k) = &H0                  ' запись "конца сообщения (строки)"
            ' тампер кб2
            temp_str = "TAMPER KB2 TREVOGA"
            tmp_len = temp_str.Length() - 1
            k = 0
            For j = 0 To tmp_len Step 1
                ' The second tamper uses the same pattern: alarm text at 960, normal text at 992.
                Config(960 + j) = Asc(Mid(temp_str, j + 1, 1))   ' запись 
                k = k + 1
            Next
            Config(960 + k) = devision                  ' запись "разделителя"
            k = k + 1
            Config(960 + k) = &H0                  ' запись "конца сообщения (строки)"
            ' тампер кб2
            temp_str = "TAMPER KB2 NORMA"
            tmp_len = temp_str.Length() - 1
            k = 0
            For j = 0 To tmp_len Step 1
                Config(992 + j) = Asc(Mid(temp_str, j + 1, 1))   ' запись 
                k = k + 1
            Next
            Config(992 + k) = devision                  ' запись "разделителя"
            k = k + 1
            Config(992 + k) = &H0                  ' запись "конца сообщения (строки)"
            ' полная охрана по состоянию "НОРМА"
            temp_str = "OHRANA ON"
            tmp_len = temp_str.Length() - 1
            k = 0
            For j = 0 To tmp_len Step 1
                ' The ON and OFF texts go in the slots at 1024 and 1056. Both literals are far
                ' below the 30-character slot limit.
                Config(1024 + j) = Asc(Mid(temp_str, j + 1, 1))   ' запись 
                k = k + 1
            Next
            Config(1024 + k) = devision                  ' запись "разделителя"
            k = k + 1
            Config(1024 + k) = &H0                  ' запись "конца сообщения (строки)"
            ' частичная охрана по состоянию "НОРМА"
            temp_str = "OHRANA OFF"
            tmp_len = temp_str.Length() - 1
            k = 0
            For j = 0 To tmp_len Step 1
                Config(1056 + j) = Asc(Mid(temp_str, j + 1, 1))   ' запись 
                k = k + 1
            Next
            Config(1056 + k) = devision                  ' запись "разделителя"
            k = k + 1
            Config(1056 + k) = &H0                  ' запись "конца сообщения (строки)"
            ' фаза постановки
            tmp_len = vxod_cfg(9).vxod_ok.Length() - 1
            k = 0
            For j = 0 To tmp_len Step 1
                Config(1088 + j) = Asc(Mid(vxod_cfg(9).vxod_ok, j + 1, 1))
                k = k + 1
            Next
            Config(1088 + k) = devision
            k = k + 1
            Config(1088 + k) = &H0                  ' запись "конца сообщения (строки)"
            ' фаза норма
            tmp_len = vxod_cfg(9).vxod_no.Length() - 1
            k = 0
            For j = 0 To tmp_len Step 1
                Config(1120 + j) = Asc(Mid(vxod_cfg(9).vxod_no, j + 1, 1))
                k = k + 1
            Next
            Config(1120 + k) = devision
            k = k + 1
            Config(1120 + k) = &H0                  ' запись "конца сообщения (строки)"
            ' фаза низкое
            tmp_len = vxod_cfg(9).vxod_low.Length() - 1
            k = 0
            For j = 0 To tmp_len Step 1
                Config(1152 + j) = Asc(Mid(vxod_cfg(9).vxod_low, j + 1, 1))
                k = k + 1
            Next
            Config(1152 + k) = devision
            k = k + 1
            Config(1152 + k) = &H0                  ' запись "конца сообщения (строки)"
            ' тампер
            tmp_len = vxod_cfg(8).vxod_no.Length() - 1
            k = 0
            For j = 0 To tmp_len Step 1
                Config(1184 + j) = Asc(Mid(vxod_cfg(8).vxod_no, j + 1, 1))
                k = k + 1
            Next
            Config(1184 + k) = devision
            k = k + 1
            Config(1184 + k) = &H0                  ' запись "конца сообщения (строки)"
            ' рабочее
            tmp_len = vxod_cfg(8).vxod_ok.Length() - 1
            k = 0
            For j = 0 To tmp_len Step 1
                Config(1216 + j) = Asc(Mid(vxod_cfg(8).vxod_ok, j + 1, 1))
                k = k + 1
            Next
            Config(1216 + k) = devision
            k = k + 1
            Config(1216 + k) = &H0                  ' запись "конца сообщения (строки)"

            ' Each of the eight temperature sensor names gets a 24-byte slot at TERMO_NAME_START +
            ' 24*i, closed by a zero only, with no devision byte. Names of up to 23 characters
            ' fit. Sensor 3, for example, starts 72 bytes past TERMO_NAME_START.
            For i = 0 To 7 Step 1                   ' заполняем таблицу термодатчиков по умолчанию
                tmp_len = termo_cfg(i).name.Length() - 1
                k = 0
                For j = 0 To tmp_len Step 1
                    Config(TERMO_NAME_START + i * 24 + j) = Asc(Mid(termo_cfg(i).name, j + 1, 1))
                    k = k + 1
                Next
                Config(TERMO_NAME_START + i * 24 + k) = &H0
            Next

            ' Same 24-byte layout for the sixteen radio sensor names, so this table spans 384
            ' bytes from RADIO_NAME_START.
            For i = 0 To 15 Step 1                   ' заполняем таблицу радиодатчиков по умолчанию
                tmp_len = radio_cfg(i).name.Length() - 1
                k = 0
                For j = 0 To tmp_len Step 1
                    Config(RADIO_NAME_START + i * 24 + j) = Asc(Mid(radio_cfg(i).name, j + 1, 1))
                    k = k + 1
                Next
                Config(RADIO_NAME_START + i * 24 + k) = &H0
            Next

            ' *************************************************************************************************************
            ' область идентификаторов
            ' *************************************************************************************************************
            If Len(TextBox_ID.Text) < 4 Then
                ' Only a code shorter than 4 characters is replaced. A three-character ID becomes
                ' 0001 in the image and in the box, so later passes see the corrected value. A
                ' longer ID stays untouched in the box, but only its first four characters are
                ' stored.
                temp_str = "Внимание!!!" + vbLf + "Неверно указан ""Код прибора"": " + TextBox_ID.Text + vbLf + "Исправлено на значение: " + "0001"
                MsgBox(temp_str)
                TextBox_ID.Text = "0001"
            End If
            ' Exactly four character codes are stored, with no terminator and no separator.
            For i = 0 To 3 Step 1
                Config(DEVICE_ID_ADDRESS_START + i) = Asc(Mid(TextBox_ID.Text, i + 1, 1))
            Next

            ' запись пин-кода клавиатуры
            If Len(TextBox_midalio_kb_code.Text) < 4 Then
                ' Same rule as the device code, with 4321 as the replacement. The user's entry in
                ' the box is overwritten.
                temp_str = "Внимание!!!" + vbLf + "Неверно указан ""Код постановки/снятия охраны"": " + TextBox_midalio_kb_code.Text + vbLf + "Исправлено на значение: " + "4321"
                MsgBox(temp_str)
                TextBox_midalio_kb_code.Text = "4321"
            End If
            For i = 0 To 3 Step 1
                Config(ARM_DISARM_PIN_ADDRESS_START + i) = Asc(Mid(TextBox_midalio_kb_code.Text, i + 1, 1))
            Next

            ' запись пин-кода принуждения
            If Len(TextBox_force_code.Text) < 4 Then
                ' Same rule again, with 1111 as the replacement. The corrected text is what the
                ' four-byte copy below reads.
                temp_str = "Внимание!!!" + vbLf + "Неверно указан ""Код под принуждением"": " + TextBox_force_code.Text + vbLf + "Исправлено на значение: " + "1111"
                MsgBox(temp_str)
                TextBox_force_code.Text = "1111"
            End If
            For i = 0 To 3 Step 1
                Config(FORCE_PIN_ADDRESS_START + i) = Asc(Mid(TextBox_force_code.Text, i + 1, 1))
            Next

            ' *************************************************************************************************************
            ' область параметров вход-выходы
            ' *************************************************************************************************************
            ' Маска параметров входа "ОТПРАВЛЯТЬ СМС"
            tmp_int = 0
            ' Each mask in this part packs eight flags into one byte by adding weights. Element 7
            ' adds &H80 and so on down to element 0, which adds &H1, while element 6 adds
            ' OWNER8_PHONE_W8. With only inputs 0 and 3 sending SMS, the sum is &H1 + &H8 = &H9.
            ' CByte throws if a sum ever passes 255.
            If vxod_cfg(7).sms Then
                tmp_int = tmp_int + &H80
            End If
            If vxod_cfg(6).sms Then
                tmp_int = tmp_int + OWNER8_PHONE_W8
            End If
            If vxod_cfg(5).sms Then
                tmp_int = tmp_int + &H20
            End If
            If vxod_cfg(4).sms Then
                tmp_int = tmp_int + &H10
            End If
            If vxod_cfg(3).sms Then
                tmp_int = tmp_int + &H8
            End If
            If vxod_cfg(2).sms Then
                tmp_int = tmp_int + &H4
            End If
            If vxod_cfg(1).sms Then
                tmp_int = tmp_int + &H2
            End If
            If vxod_cfg(0).sms Then
                tmp_int = tmp_int + &H1
            End If
            Config(ALARM_SMS_INPUT_ADDRESS_START) = CByte(tmp_int)                ' сохраняем 
            ' Маска параметров входа "ЗВОНИТЬ ВЛАДЕЛЬЦУ"
            tmp_int = 0
            ' Same packing for the call flag. The call mask and the SMS mask are stored at
            ' separate addresses.
            If (vxod_cfg(7).ring) Then
                tmp_int = tmp_int + &H80
            End If
            If (vxod_cfg(6).ring) Then
                tmp_int = tmp_int + OWNER8_PHONE_W8
            End If
            If (vxod_cfg(5).ring) Then
                tmp_int = tmp_int + &H20
            End If
            If (vxod_cfg(4).ring) Then
                tmp_int = tmp_int + &H10
            End If
            If (vxod_cfg(3).ring) Then
                tmp_int = tmp_int + &H8
            End If
            If (vxod_cfg(2).ring) Then
                tmp_int = tmp_int + &H4
            End If
            If (vxod_cfg(1).ring) Then
                tmp_int = tmp_int + &H2
            End If
            If (vxod_cfg(0).ring) Then
                tmp_int = tmp_int + &H1
            End If
            Config(ALARM_RING_INPUT_ADDRESS_START) = CByte(tmp_int)                ' сохраняем 
            ' Маска параметров радиодатчика "ОТПРАВЛЯТЬ СМС"
            tmp_int = 0
            ' Radio sensors 0 to 7 form this SMS byte. Sensors 8 to 15 form a second byte, stored
            ' at the fixed address 2115.
            If radio_cfg(7).sms Then
                tmp_int = tmp_int + &H80
            End If
            If radio_cfg(6).sms Then
                tmp_int = tmp_int + OWNER8_PHONE_W8
            End If
            If (radio_cfg(5).sms) Then
                tmp_int = tmp_int + &H20
            End If
            If (radio_cfg(4).sms) Then
                tmp_int = tmp_int + &H10
            End If
            If (radio_cfg(3).sms) Then
                tmp_int = tmp_int + &H8
            End If
            If (radio_cfg(2).sms) Then
                tmp_int = tmp_int + &H4
            End If
            If (radio_cfg(1).sms) Then
                tmp_int = tmp_int + &H2
            End If
            If (radio_cfg(0).sms) Then
                tmp_int = tmp_int + &H1
            End If
            Config(ALARM_SMS_RF_ADDRESS_START) = CByte(tmp_int)                ' сохраняем 
            ' Маска параметров радиодатчика "ОТПРАВЛЯТЬ СМС"
            tmp_int = 0
            ' Second radio SMS byte. Its weights follow the element indices exactly as each test
            ' writes them, from the &H80 test down to the &H1 test on radio_cfg(8).
            If radio_cfg(15).sms Then
                tmp_int = tmp_int + &H80
            End If
            If radio_cfg(14).sms Then
                tmp_int = tmp_int + OWNER8_PHONE_W8
            End If
            If (radio_cfg(13).sms) Then
                tmp_int = tmp_int + &H20
            End If
            If (radio_cfg(IButton_max).sms) Then
                tmp_int = tmp_int + &H10
            End If
            If (radio_cfg(11).sms) Then
                tmp_int = tmp_int + &H8
            End If
            If (radio_cfg(devision).sms) Then
                tmp_int = tmp_int + &H4
            End If
            If (radio_cfg(9).sms) Then
                tmp_int = tmp_int + &H2
            End If
            If (radio_cfg(8).sms) Then
                tmp_int = tmp_int + &H1
            End If
            Config(2115) = CByte(tmp_int)                ' сохраняем 
            ' Маска параметров радиодатчика "ЗВОНИТЬ ВЛАДЕЛЬЦУ"
            tmp_int = 0
            ' Call mask for radio sensors 0 to 7, built the same way. The byte for the
            ' higher-numbered sensors goes to 2117.
            If (radio_cfg(7).ring) Then
                tmp_int = tmp_int + &H80
            End If
            If (radio_cfg(6).ring) Then
                tmp_int = tmp_int + OWNER8_PHONE_W8
            End If
            If (radio_cfg(5).ring) Then
                tmp_int = tmp_int + &H20
            End If
            If (radio_cfg(4).ring) Then
                tmp_int = tmp_int + &H10
            End If
            If (radio_cfg(3).ring) Then
                tmp_int = tmp_int + &H8
            End If
            If (radio_cfg(2).ring) Then
                tmp_int = tmp_int + &H4
            End If
            If (radio_cfg(1).ring) Then
                tmp_int = tmp_int + &H2
            End If
            If (radio_cfg(0).ring) Then
                tmp_int = tmp_int + &H1
            End If
            Config(ALARM_RING_RF_ADDRESS_START) = CByte(tmp_int)                ' сохраняем 
            ' Маска параметров радиодатчика "ЗВОНИТЬ ВЛАДЕЛЬЦУ"
            tmp_int = 0
            ' Second radio call byte, stored at the fixed address 2117. Its indices match those of
            ' the second SMS byte.
            If (radio_cfg(15).ring) Then
                tmp_int = tmp_int + &H80
            End If
            If (radio_cfg(14).ring) Then
                tmp_int = tmp_int + OWNER8_PHONE_W8
            End If
            If (radio_cfg(13).ring) Then
                tmp_int = tmp_int + &H20
            End If
            If (radio_cfg(IButton_max).ring) Then
                tmp_int = tmp_int + &H10
            End If
            If (radio_cfg(11).ring) Then
                tmp_int = tmp_int + &H8
            End If
            If (radio_cfg(devision).ring) Then
                tmp_int = tmp_int + &H4
            End If
            If (radio_cfg(9).ring) Then
                tmp_int = tmp_int + &H2
            End If
            If (radio_cfg(8).ring) Then
                tmp_int = tmp_int + &H1
            End If
            Config(2117) = CByte(tmp_int)                ' сохраняем 

            ' Маска параметров входа "ОБРЫВ-ЗАМЫКАНИЕ"
            tmp_int = 0
            ' Open-circuit flag of inputs 0 to 7, one weight per input, with input 0 in &H1.
            If (vxod_cfg(7).obriv) Then
                tmp_int = tmp_int + &H80
            End If
            If (vxod_cfg(6).obriv) Then
                tmp_int = tmp_int + OWNER8_PHONE_W8
            End If
            If (vxod_cfg(5).obriv) Then
                tmp_int = tmp_int + &H20
            End If
            If (vxod_cfg(4).obriv) Then
                tmp_int = tmp_int + &H10
            End If
            If (vxod_cfg(3).obriv) Then
                tmp_int = tmp_int + &H8
            End If
            If (vxod_cfg(2).obriv) Then
                tmp_int = tmp_int + &H4
            End If
            If (vxod_cfg(1).obriv) Then
                tmp_int = tmp_int + &H2
            End If
            If (vxod_cfg(0).obriv) Then
                tmp_int = tmp_int + &H1
            End If
            Config(INPUT_OBRIV_ADDRESS_START) = CByte(tmp_int)                ' сохраняем 

            ' прослушка входов
            temp_str = ".amr"",0,100"
            tmp_len = temp_str.Length() - 1
            k = 0
            For j = 0 To tmp_len Step 1
                ' The text is copied with no devision byte. It is closed by a carriage return
                ' (&HD) and then a zero. The doubled quote in the literal is one quote character,
                ' so the 11 characters plus the two closing bytes take 13 bytes from
                ' PLAY_END_ADDRESS_START.
                Config(PLAY_END_ADDRESS_START + k) = Asc(Mid(temp_str, j + 1, 1))   ' запись "начала сообщения (строки)"
                k = k + 1
            Next
            Config(PLAY_END_ADDRESS_START + k) = &HD                  ' запись "конца сообщения (строки)"
            Config(PLAY_END_ADDRESS_START + k + 1) = &H0                  ' запись "конца сообщения (строки)"

            ' запись входов посредством диктофона
            temp_str = ".amr"",0,3,0,0"
            tmp_len = temp_str.Length() - 1
            k = 0
            For j = 0 To tmp_len Step 1
                ' Same layout as the previous text: 13 characters plus carriage return and zero,
                ' 15 bytes from RECORD_END_ADDRESS_START.
                Config(RECORD_END_ADDRESS_START + k) = Asc(Mid(temp_str, j + 1, 1))   ' запись "начала сообщения (строки)"
                k = k + 1
            Next
            Config(RECORD_END_ADDRESS_START + k) = &HD                  ' запись "конца сообщения (строки)"
            Config(RECORD_END_ADDRESS_START + k + 1) = &H0                  ' запись "конца сообщения (строки)"

            ' код радиорозетки
            If (Len(TextBox_tx_code.Text) = 5) Then
            Else
                ' The socket code must be exactly five characters. Any other length, shorter or
                ' longer, is replaced by 00000 both in the box and in the byte below.
                temp_str = "Внимание!!!" + vbLf + "Неверно указан ""Код радиорозетки"": " + TextBox_tx_code.Text + vbLf + "Исправлено на значение: " + "00000"
                MsgBox(temp_str)
                TextBox_tx_code.Text = "00000"
            End If

            ' Код радиорозетки
            tmp_int = 0
            ' Character 1 is the top weight (&H10) and character 5 the lowest (&H1). Any character
            ' other than 1 counts as zero. For 10110 the byte is &H10 + &H4 + &H2 = &H16, which is
            ' 22.
            If (Mid(TextBox_tx_code.Text, 1, 1) = "1") Then
                tmp_int = tmp_int + &H10
            End If
            If (Mid(TextBox_tx_code.Text, 2, 1) = "1") Then
                tmp_int = tmp_int + &H8
            End If
            If (Mid(TextBox_tx_code.Text, 3, 1) = "1") Then
                tmp_int = tmp_int + &H4
            End If
            If (Mid(TextBox_tx_code.Text, 4, 1) = "1") Then
                tmp_int = tmp_int + &H2
            End If
            If (Mid(TextBox_tx_code.Text, 5, 1) = "1") Then
                tmp_int = tmp_int + &H1
            End If
            Config(SOCKET_CODE_ADDRESS_START) = CByte(tmp_int)                ' сохраняем 

            ' маска 24 входов 10-9
            tmp_int = 0                     ' установка охраны кроме 24-х часовых
            ' vxod_cfg(9) and vxod_cfg(8) have two-bit masks of their own: element 9 adds &H2 and
            ' element 8 adds &H1, so both set gives 3. The SMS and call masks that follow use the
            ' same two weights.
            If vxod_cfg(9)._24h Then
                tmp_int = tmp_int + &H2
            End If                             ' есть установка охраны 24 часа на входе №10
            If vxod_cfg(8)._24h Then
                tmp_int = tmp_int + &H1
            End If                             ' есть установка охраны 24 часа на входе №9
            Config(_24H_ADDRESS_START) = CByte(tmp_int)                ' сохраняем               

            ' маска смс входов 10-9
            tmp_int = 0
            If vxod_cfg(9).sms Then
                tmp_int = tmp_int + &H2
            End If
            If vxod_cfg(8).sms Then
                tmp_int = tmp_int + &H1
            End If
            Config(_SMS_ADDRESS_START) = CByte(tmp_int)                ' сохраняем 

            ' маска звонков на 2-х входов
            tmp_int = 0
            If vxod_cfg(9).ring Then
                tmp_int = tmp_int + &H2
            End If
            If vxod_cfg(8).ring Then
                tmp_int = tmp_int + &H1
            End If
            Config(_RING_ADDRESS_START) = CByte(tmp_int)                ' сохраняем 

            ' режим КЗ обрыва 24часа
            tmp_int = 0
            ' Per-input 24-hour open/short flag of inputs 0 to 7, packed like the other input
            ' masks.
            If (vxod_cfg(7).kz_obriv_24h) Then
                tmp_int = tmp_int + &H80
            End If
            If (vxod_cfg(6).kz_obriv_24h) Then
                tmp_int = tmp_int + OWNER8_PHONE_W8
            End If
            If (vxod_cfg(5).kz_obriv_24h) Then
                tmp_int = tmp_int + &H20
            End If
            If (vxod_cfg(4).kz_obriv_24h) Then
                tmp_int = tmp_int + &H10
            End If
            If (vxod_cfg(3).kz_obriv_24h) Then
                tmp_int = tmp_int + &H8
            End If
            If (vxod_cfg(2).kz_obriv_24h) Then
                tmp_int = tmp_int + &H4
            End If
            If (vxod_cfg(1).kz_obriv_24h) Then
                tmp_int = tmp_int + &H2
            End If
            If (vxod_cfg(0).kz_obriv_24h) Then
                tmp_int = tmp_int + &H1
            End If
            Config(KZ_OBRIV_24H_ADDRESS_START) = CByte(tmp_int)                ' сохраняем 
            ' обрыв КЗ прибора
            tmp_int = 0
            ' Per-input short-circuit flag, with input 7 in &H80 and input 0 in &H1.
            If (vxod_cfg(7).kz) Then
                tmp_int = tmp_int + &H80
            End If
            If (vxod_cfg(6).kz) Then
                tmp_int = tmp_int + OWNER8_PHONE_W8
            End If
            If (vxod_cfg(5).kz) Then
                tmp_int = tmp_int + &H20
            End If
            If (vxod_cfg(4).kz) Then
                tmp_int = tmp_int + &H10
            End If
            If (vxod_cfg(3).kz) Then
                tmp_int = tmp_int + &H8
            End If
            If (vxod_cfg(2).kz) Then
                tmp_int = tmp_int + &H4
            End If
            If (vxod_cfg(1).kz) Then
                tmp_int = tmp_int + &H2
            End If
            If (vxod_cfg(0).kz) Then
                tmp_int = tmp_int + &H1
            End If
            Config(INPUT_KZ_ADDRESS_START) = CByte(tmp_int)                ' сохраняем 

            ' проверка таймаута владельцев
            tmp_int = 0
            ' One weight per owner 0 to 7, from the timeout flag. Owner 0 is &H1.
            If owner_cfg(7).timeout Then
                tmp_int = tmp_int + &H80
            End If
            If owner_cfg(6).timeout Then
                tmp_int = tmp_int + OWNER8_PHONE_W8
            End If
            If owner_cfg(5).timeout Then
                tmp_int = tmp_int + &H20
            End If
            If owner_cfg(4).timeout Then
                tmp_int = tmp_int + &H10
            End If
            If owner_cfg(3).timeout Then
                tmp_int = tmp_int + &H8
            End If
            If owner_cfg(2).timeout Then
                tmp_int = tmp_int + &H4
            End If
            If owner_cfg(1).timeout Then
                tmp_int = tmp_int + &H2
            End If
            If owner_cfg(0).timeout Then
                tmp_int = tmp_int + &H1
            End If
            Config(NO_TIMEOUT_ADDRESS_START) = CByte(tmp_int)                ' сохраняем 

            ' маска доступа к выходам при дозвоне
            tmp_int = 0
            ' Owner mask for output access during a call, packed owner 7 down to owner 0.
            If owner_cfg(7).output Then
                tmp_int = tmp_int + &H80
            End If
            If owner_cfg(6).output Then
                tmp_int = tmp_int + OWNER8_PHONE_W8
            End If
            If owner_cfg(5).output Then
                tmp_int = tmp_int + &H20
            End If
            If owner_cfg(4).output Then
                tmp_int = tmp_int + &H10
            End If
            If owner_cfg(3).output Then
                tmp_int = tmp_int + &H8
            End If
            If owner_cfg(2).output Then
                tmp_int = tmp_int + &H4
            End If
            If owner_cfg(1).output Then
                tmp_int = tmp_int + &H2
            End If
            If owner_cfg(0).output Then
                tmp_int = tmp_int + &H1
            End If
            Config(OUTPUT_BY_CALL_ADDRESS_START) = CByte(tmp_int)                ' сохраняем 

            ' маска инверсии выходов
            tmp_int = 0
            ' Output inversion mask, taken from vyxod_cfg rather than the inputs.
            If vyxod_cfg(7).invert Then
                tmp_int = tmp_int + &H80
            End If                 ' есть инверсия
            If vyxod_cfg(6).invert Then
                tmp_int = tmp_int + OWNER8_PHONE_W8
            End If
            If vyxod_cfg(5).invert Then
                tmp_int = tmp_int + &H20
            End If                 ' есть инверсия
            If vyxod_cfg(4).invert Then
                tmp_int = tmp_int + &H10
            End If
            If vyxod_cfg(3).invert Then
                tmp_int = tmp_int + &H8
            End If                 ' есть инверсия
            If vyxod_cfg(2).invert Then
                tmp_int = tmp_int + &H4
            End If
            If vyxod_cfg(1).invert Then
                tmp_int = tmp_int + &H2
            End If                 ' есть инверсия
            If vyxod_cfg(0).invert Then
                tmp_int = tmp_int + &H1
            End If
            Config(OUTPUT_INVERT_ADDRESS_START) = CByte(tmp_int)                ' сохраняем 

            ' маска доступа владельца входов к звонку при снятии с охраны
            tmp_int = 0
            ' Owner mask from arm_callback, one weight per owner.
            If owner_cfg(7).arm_callback Then
                tmp_int = tmp_int + &H80
            End If             ' есть звонок
            If owner_cfg(6).arm_callback Then
                tmp_int = tmp_int + OWNER8_PHONE_W8
            End If
            If owner_cfg(5).arm_callback Then
                tmp_int = tmp_int + &H20
            End If             ' есть звонок
            If owner_cfg(4).arm_callback Then
                tmp_int = tmp_int + &H10
            End If
            If owner_cfg(3).arm_callback Then
                tmp_int = tmp_int + &H8
            End If             ' есть звонок
            If owner_cfg(2).arm_callback Then
                tmp_int = tmp_int + &H4
            End If
            If owner_cfg(1).arm_callback Then
                tmp_int = tmp_int + &H2
            End If             ' есть звонок
            If owner_cfg(0).arm_callback Then
                tmp_int = tmp_int + &H1
            End If
            Config(ARM_CALLBACK_ADDRESS_START) = CByte(tmp_int)                ' сохраняем 

            ' частота звуковых сигналов в помещении
            Config(JAMMING_BEEP_ADDRESS_START) = CByte(CInt(TextBox_jumming_beep.Text))

            ' маска контроля глушения GSM
            tmp_int = 0
            ' Owner mask for the jamming SMS. The beep byte written just above goes through CInt
            ' and then CByte, so a non-numeric text or a value outside 0 to 255 throws.
            If owner_cfg(7).sms_jumming Then
                tmp_int = tmp_int + &H80
            End If
            If owner_cfg(6).sms_jumming Then
                tmp_int = tmp_int + OWNER8_PHONE_W8
            End If
            If owner_cfg(5).sms_jumming Then
                tmp_int = tmp_int + &H20
            End If
            If owner_cfg(4).sms_jumming Then
                tmp_int = tmp_int + &H10
            End If
            If owner_cfg(3).sms_jumming Then
                tmp_int = tmp_int + &H8
            End If
            If owner_cfg(2).sms_jumming Then
                tmp_int = tmp_int + &H4
            End If
            If owner_cfg(1).sms_jumming Then
                tmp_int = tmp_int + &H2
            End If
            If owner_cfg(0).sms_jumming Then
                tmp_int = tmp_int + &H1
            End If
            Config(GSM_JAMMING_SMS_ADDRESS_START) = CByte(tmp_int)                ' сохраняем 

            ' маска вывода смс о хищении средств СИМ-карты
            tmp_int = 0
            ' Owner mask for the fraud SMS. On the two lines after it, each combo box's
            ' SelectedIndex is stored as a byte, and an empty selection (-1) makes CByte throw.
            If owner_cfg(7).sms_fraud Then
                tmp_int = tmp_int + &H80
            End If
            If owner_cfg(6).sms_fraud Then
                tmp_int = tmp_int + OWNER8_PHONE_W8
            End If
            If owner_cfg(5).sms_fraud Then
                tmp_int = tmp_int + &H20
            End If
            If owner_cfg(4).sms_fraud Then
                tmp_int = tmp_int + &H10
            End If
            If owner_cfg(3).sms_fraud Then
                tmp_int = tmp_int + &H8
            End If
            If owner_cfg(2).sms_fraud Then
                tmp_int = tmp_int + &H4
            End If
            If owner_cfg(1).sms_fraud Then
                tmp_int = tmp_int + &H2
            End If
            If owner_cfg(0).sms_fraud Then
                tmp_int = tmp_int + &H1
            End If
            Config(FRAUD_SMS_ADDRESS_START) = CByte(tmp_int)                ' сохраняем 

            ' протокол сета при работе через GPRS
            Config(GPRS_PROTOCOL_ADDRESS_START) = CByte(ComboBox_protocol.SelectedIndex)                ' сохраняем 

            ' тип входа охраны в режиме ОПС
            Config(OXR_INPUT_TYPE_ADDRESS_START) = CByte(ComboBox_oxr_vxod_type.SelectedIndex)                ' сохраняем 

            ' *************************************************************************************************************
            ' область таймаутов и задержек
            ' *************************************************************************************************************
            ' гистерезис радиотермодатчиков
            For i = 0 To 15 Step 1                ' сохраняем 
                ' One byte per radio sensor from hyst, and after it one byte per DS1820 and per
                ' output mode. CByte throws for any value outside 0 to 255, so one bad entry ends
                ' the whole pass.
                Config(RF_TERMO_HYST_ADDRESS_START + i) = CByte(radio_cfg(i).hyst)
            Next
            ' гистерезис DS1820
            For i = 0 To 7 Step 1              ' сохраняем 
                Config(DS1820_HYST_ADDRESS_START + i) = CByte(termo_cfg(i).hyst)
            Next
            ' назначение выходов
            For i = 0 To 7 Step 1                ' сохраняем 
                Config(OUTPUT_MODE_ADDRESS_START + i) = CByte(vyxod_cfg(i).func)
            Next

            ' запрет управления для посторонних номеров
            tmp_int = 0
            ' Each of these two check boxes becomes 1 or 0 in a byte of its own.
            If CheckBox_sms_not_owner_denied.Checked Then
                tmp_int = tmp_int + &H1
            End If
            Config(SMS_NOT_OWNER_DENIED_ADDRESS_START) = CByte(tmp_int)                ' сохраняем 

            tmp_int = 0
            If CheckBox_dtmf_not_owner_denied.Checked Then
                tmp_int = tmp_int + &H1
            End If
            Config(DTMF_NOT_OWNER_DENIED_ADDRESS_START) = CByte(tmp_int)                ' сохраняем 


            ' *************************************************************************************************************
            ' область номеров
            ' *************************************************************************************************************
            ' маска разрешения иипользования кнопки ПУЛЬТ
            tmp_int = 0
            ' These two masks come straight from eight check boxes each, with group 8 in &H80 down
            ' to group 1 in &H1.
            If CheckBox_input_group8.Checked Then
                tmp_int = tmp_int + &H80
            End If
            If CheckBox_input_group7.Checked Then
                tmp_int = tmp_int + OWNER8_PHONE_W8
            End If
            If CheckBox_input_group6.Checked Then
                tmp_int = tmp_int + &H20
            End If
            If CheckBox_input_group5.Checked Then
                tmp_int = tmp_int + &H10
            End If
            If CheckBox_input_group4.Checked Then
                tmp_int = tmp_int + &H8
            End If
            If CheckBox_input_group3.Checked Then
                tmp_int = tmp_int + &H4
            End If
            If CheckBox_input_group2.Checked Then
                tmp_int = tmp_int + &H2
            End If
            If CheckBox_input_group1.Checked Then
                tmp_int = tmp_int + &H1
            End If
            Config(KB_GROUP_ADDRESS_START) = CByte(tmp_int)                ' сохраняем
            ' маска разрешения иипользования кнопки ОХРАНА
            tmp_int = 0
            ' Second check-box mask, same order, stored at KB_MIDALIO_GROUP_ADDRESS_START.
            If CheckBox_KB_group8.Checked Then
                tmp_int = tmp_int + &H80
            End If
            If CheckBox_KB_group7.Checked Then
                tmp_int = tmp_int + OWNER8_PHONE_W8
            End If
            If CheckBox_KB_group6.Checked Then
                tmp_int = tmp_int + &H20
            End If
            If CheckBox_KB_group5.Checked Then
                tmp_int = tmp_int + &H10
            End If
            If CheckBox_KB_group4.Checked Then
                tmp_int = tmp_int + &H8
            End If
            If CheckBox_KB_group3.Checked Then
                tmp_int = tmp_int + &H4
            End If
            If CheckBox_KB_group2.Checked Then
                tmp_int = tmp_int + &H2
            End If
            If CheckBox_KB_group1.Checked Then
                tmp_int = tmp_int + &H1
            End If
            Config(KB_MIDALIO_GROUP_ADDRESS_START) = CByte(tmp_int)                ' сохраняем
            ' запрет управления с помощью СМС
            tmp_int = 0
            ' Owner masks that deny SMS control and, in the block after, DTMF control. Owner 0 is
            ' &H1 in both.
            If owner_cfg(7).sms_denied Then
                tmp_int = tmp_int + &H80
            End If
            If owner_cfg(6).sms_denied Then
                tmp_int = tmp_int + OWNER8_PHONE_W8
            End If
            If owner_cfg(5).sms_denied Then
                tmp_int = tmp_int + &H20
            End If
            If owner_cfg(4).sms_denied Then
                tmp_int = tmp_int + &H10
            End If
            If owner_cfg(3).sms_denied Then
                tmp_int = tmp_int + &H8
            End If
            If owner_cfg(2).sms_denied Then
                tmp_int = tmp_int + &H4
            End If
            If owner_cfg(1).sms_denied Then
                tmp_int = tmp_int + &H2
            End If
            If owner_cfg(0).sms_denied Then
                tmp_int = tmp_int + &H1
            End If
            Config(SMS_OWNER_DENIED_ADDRESS_START) = CByte(tmp_int)                ' сохраняем 
            ' запрет управления с помощью DTMF
            tmp_int = 0
            If owner_cfg(7).dtmf_denied Then
                tmp_int = tmp_int + &H80
            End If
            If owner_cfg(6).dtmf_denied Then
                tmp_int = tmp_int + OWNER8_PHONE_W8
            End If
            If owner_cfg(5).dtmf_denied Then
                tmp_int = tmp_int + &H20
            End If
            If owner_cfg(4).dtmf_denied Then
                tmp_int = tmp_int + &H10
            End If
            If owner_cfg(3).dtmf_denied Then
                tmp_int = tmp_int + &H8
            End If
            If owner_cfg(2).dtmf_denied Then
                tmp_int = tmp_int + &H4
            End If
            If owner_cfg(1).dtmf_denied Then
                tmp_int = tmp_int + &H2
            End If
            If owner_cfg(0).dtmf_denied Then
                tmp_int = tmp_int + &H1
            End If
            Config(DTMF_OWNER_DENIED_ADDRESS_START) = CByte(tmp_int)                ' сохраняем 

            ' запись текст запроса баланса
            tmp_len = TextBox_balance_ussd.Text.Length() - 1                ' длина строки запроса баланса
            ' The USSD text is copied with one zero terminator and no separator. Its length is not
            ' checked here, so it takes its length plus one byte from BALANCE_USSD_ADDRESS_START.
            k = 0
            For j = 0 To tmp_len Step 1
                Config(BALANCE_USSD_ADDRESS_START + k) = Asc(Mid(TextBox_balance_ussd.Text, j + 1, 1))   ' запись "текста"
                k = k + 1
            Next
            Config(BALANCE_USSD_ADDRESS_START + k) = 0                  ' запись "конец строки"

            ' сохраняем уровни срабатывания по балансу
            Config(3907) = CByte(CInt(TextBox_balance_level.Text) \ 256)
            ' The level is split into a high byte at 3907 and a low byte here: 300 gives 1 and 44.
            ' A value above 65535 makes the high byte 256 or more. A negative value gives a
            ' negative low byte, because Mod keeps the sign (-5 Mod 256 is -5). CByte throws in
            ' both cases.
            Config(BALANCE_LEVEL_ADDRESS_START) = CByte(CInt(TextBox_balance_level.Text) Mod 256)

            ' запись текст точка доступа
            tmp_len = TextBox_APN.Text.Length() - 1
            ' APN, server names and ports below are all copied as text plus one zero, with no
            ' separator and no length check.
            k = 0
            For j = 0 To tmp_len Step 1
                Config(APN_ADDRESS_START + k) = Asc(Mid(TextBox_APN.Text, j + 1, 1))   ' запись "текста"
                k = k + 1
            Next
            Config(APN_ADDRESS_START + k) = 0                  ' запись "конец строки"

            ' запись адреса сервера 1
            tmp_len = TextBox_Server1.Text.Length() - 1
            k = 0
            For j = 0 To tmp_len Step 1
                Config(SERVER_1_ADDRESS_START + k) = Asc(Mid(TextBox_Server1.Text, j + 1, 1))   ' запись "текста"
                k = k + 1
            Next
            Config(SERVER_1_ADDRESS_START + k) = 0                  ' запись "конец строки"
            ' запись адреса сервера 2
            tmp_len = TextBox_Server2.Text.Length() - 1
            k = 0
            For j = 0 To tmp_len Step 1
                Config(SERVER_2_ADDRESS_START + k) = Asc(Mid(TextBox_Server2.Text, j + 1, 1))   ' запись "текста"
                k = k + 1
            Next
            Config(SERVER_2_ADDRESS_START + k) = 0                  ' запись "конец строки"
            ' запись порта сервера 1
            tmp_len = TextBox_Port1.Text.Length() - 1
            k = 0
            ' The port is stored as its characters, not as a number: 8080 becomes four character
            ' codes and a zero.
            For j = 0 To tmp_len Step 1
                Config(PORT_1_ADDRESS_START + k) = Asc(Mid(TextBox_Port1.Text, j + 1, 1))   ' запись "текста"
                k = k + 1
            Next
            Config(PORT_1_ADDRESS_START + k) = 0                  ' запись "конец строки"
            ' запись порта сервера 2
            tmp_len = TextBox_Port2.Text.Length() - 1
            k = 0
            For j = 0 To tmp_len Step 1
                Config(PORT_2_ADDRESS_START + k) = Asc(Mid(TextBox_Port2.Text, j + 1, 1))   ' запись "текста"
                k = k + 1
            Next
            Config(PORT_2_ADDRESS_START + k) = 0                  ' запись "конец строки"

            ' сохраняем таймауты запросов и отправок GPRS
            Config(4081) = CByte(CInt(TextBox_gprs_period.Text) \ 256)
            ' Same split as the balance level, with the high byte at 4081: a period of 600 gives 2
            ' and 88.
            Config(GPRS_PERIOD_ADDRESS_START) = CByte(CInt(TextBox_gprs_period.Text) Mod 256)

            ' сохраняем таймаут автоотключения сирены в мс
            Config(4083) = CByte(CInt(TextBox_Sirena_Len.Text) \ 256)
            ' Siren timeout split the same way, with the high byte at 4083: 3000 gives 11 and 184.
            ' The tamper delay on the next line is a single byte from vxod_cfg(8).timeout.
            Config(SIRENA_TIME_OUT_LEN_ADDRESS_START) = CByte(CInt(TextBox_Sirena_Len.Text) Mod 256)

            ' сохраняем таймаут задержки перехода на охрану
            Config(TAMPER_TIME_OUT_LEN_ADDRESS_START) = CByte(vxod_cfg(8).timeout)
            ' One timeout byte each for inputs 0 to 7, then one each for the sixteen radio
            ' sensors. Each goes through CByte, so values must be 0 to 255.
            For i = 0 To 7 Step 1                   ' заполняем таблицу входов по умолчанию
                ' сохраняем таймаут задержки перехода на охрану
                Config(WIRE_TIME_OUT_LEN_ADDRESS_START + i) = CByte(vxod_cfg(i).timeout)
            Next
            For i = 0 To 15 Step 1                   ' заполняем таблицу радиодатчиков по умолчанию
                ' сохраняем таймаут задержки перехода на охрану
                Config(RF_TIME_OUT_LEN_ADDRESS_START + i) = CByte(radio_cfg(i).timeout)
            Next

            ' *************************************************************************************************************
            ' область подключения и его фильтров
            ' *************************************************************************************************************
            ' заполняем маску 24-х часового режима термодатчиков
            tmp_int = 0
            ' 24-hour flag of the eight temperature sensors, packed like the input masks.
            If termo_cfg(7)._24h Then
                tmp_int = tmp_int + &H80
            End If
            If termo_cfg(6)._24h Then
                tmp_int = tmp_int + OWNER8_PHONE_W8
            End If
            If termo_cfg(5)._24h Then
                tmp_int = tmp_int + &H20
            End If
            If termo_cfg(4)._24h Then
                tmp_int = tmp_int + &H10
            End If
            If termo_cfg(3)._24h Then
                tmp_int = tmp_int + &H8
            End If
            If termo_cfg(2)._24h Then
                tmp_int = tmp_int + &H4
            End If
            If termo_cfg(1)._24h Then
                tmp_int = tmp_int + &H2
            End If
            If termo_cfg(0)._24h Then
                tmp_int = tmp_int + &H1
            End If
            Config(TERMO_24H_ADDRESS_START) = CByte(tmp_int)
            ' заполняем фильтры внешного питания для 10-го входа
            Config(3935) = CByte(vxod_cfg(9).filtr \ 256)
            ' vxod_cfg(9) carries two filters: filtr has its high byte at 3935 and low byte here,
            ' and filtr_low is split the same way with its high byte at 3933.
            Config(INPUT_EXT_POWER_FILTR_LEN_ADDRESS_START) = CByte(vxod_cfg(9).filtr Mod 256)
            ' заполняем фильтры внутреннего питания для 10-го входа
            Config(3933) = CByte(vxod_cfg(9).filtr_low \ 256)
            Config(INPUT_MAIN_POWER_FILTR_LEN_ADDRESS_START) = CByte(vxod_cfg(9).filtr_low Mod 256)
            ' заполняем фильтры для 9-го входа
            Config(4087) = CByte(vxod_cfg(8).filtr \ 256)
            ' vxod_cfg(8) filter, with the high byte at 4087.
            Config(INPUT_TAMPER_FILTR_LEN_ADDRESS_START) = CByte(vxod_cfg(8).filtr Mod 256)

            ' заполняем фильтры внешней батарейки
            Config(3871) = CByte(CInt(max_adc * CDbl(TextBox_external_bbp.Text) / 328) \ 256)
            ' The text is scaled by max_adc / 328 and rounded by CInt before the split, and CInt
            ' rounds halves to even. If the quotient comes to 1000.6, CInt gives 1001, stored as 3
            ' at 3871 and 233 here. CDbl reads the text with the current culture's decimal
            ' separator.
            Config(EXTERNAL_BBP_ADDRESS_START) = CByte(CInt(max_adc * CDbl(TextBox_external_bbp.Text) / 328) Mod 256)

            ' заполняем фильтры для входов
            For i = 0 To 7 Step 1                   ' заполняем таблицу входов по умолчанию
                ' Each input's filter takes two interleaved bytes: high at 3937 + 2*i, low at
                ' INPUT_FILTR_LEN_ADDRESS_START + 2*i. Input 2's high byte is at 3941.
                Config(3937 + i * 2) = CByte(vxod_cfg(i).filtr \ 256)
                Config(INPUT_FILTR_LEN_ADDRESS_START + i * 2) = CByte(vxod_cfg(i).filtr Mod 256)
            Next

            ' заполняем тип входов
            For i = 0 To 7 Step 1                   ' заполняем таблицу входов по умолчанию
                ' Type and mode of inputs 0 to 7 are stored one byte each, in consecutive
                ' addresses.
                Config(VXOD_TYPE_ADDRESS_START + i) = CByte(vxod_cfg(i).type)
            Next

            ' заполняем режим входов
            For i = 0 To 7 Step 1                   ' заполняем таблицу входов по умолчанию
                Config(VXOD_MODE_ADDRESS_START + i) = CByte(vxod_cfg(i).mode)
            Next

            ' заполняем время импульса выходов 
            For i = 0 To 7 Step 1
                ' pulse_len is split like the filters, with the high byte at 3917 + 2*i: a pulse
                ' of 500 gives 1 there and 244 in the low byte.
                Config(3917 + i * 2) = CByte(vyxod_cfg(i).pulse_len \ 256)
                ' заполняем таймаут включения выходов
                Config(OUTPUT_TIME_OUT_LEN_ADDRESS_START + i * 2) = CByte(vyxod_cfg(i).pulse_len Mod 256)
            Next
            ' заполняем группы выходов выходов
            For i = 0 To 7 Step 1
                ' One group mask per output from its group array, with group(7) in &H80 and
                ' group(0) in &H1.
                tmp_int = 0
                If vyxod_cfg(i).group(7) Then
                    tmp_int = tmp_int + &H80
                End If
                If vyxod_cfg(i).group(6) Then
                    tmp_int = tmp_int + OWNER8_PHONE_W8
                End If
                If vyxod_cfg(i).group(5) Then
                    tmp_int = tmp_int + &H20
                End If
                If vyxod_cfg(i).group(4) Then
                    tmp_int = tmp_int + &H10
                End If
                If vyxod_cfg(i).group(3) Then
                    tmp_int = tmp_int + &H8
                End If
                If vyxod_cfg(i).group(2) Then
                    tmp_int = tmp_int + &H4
                End If
                If vyxod_cfg(i).group(1) Then
                    tmp_int = tmp_int + &H2
                End If
                If vyxod_cfg(i).group(0) Then
                    tmp_int = tmp_int + &H1
                End If
                Config(OUTPUT_GROUP_ADDRESS_START + i) = CByte(tmp_int)                ' сохраняем 
            Next

            ' заполняем группы охраны радиоипода постановки на охрану
            For i = 0 To 15 Step 1
                ' Each radio sensor gets three group bytes, at the arm, disarm and home addresses.
                ' All three are built from their group arrays with the same weights.
                tmp_int = 0
                If radio_cfg(i).arm_group(7) Then
                    tmp_int = tmp_int + &H80
                End If
                If radio_cfg(i).arm_group(6) Then
                    tmp_int = tmp_int + OWNER8_PHONE_W8
                End If
                If radio_cfg(i).arm_group(5) Then
                    tmp_int = tmp_int + &H20
                End If
                If radio_cfg(i).arm_group(4) Then
                    tmp_int = tmp_int + &H10
                End If
                If radio_cfg(i).arm_group(3) Then
                    tmp_int = tmp_int + &H8
                End If
                If radio_cfg(i).arm_group(2) Then
                    tmp_int = tmp_int + &H4
                End If
                If radio_cfg(i).arm_group(1) Then
                    tmp_int = tmp_int + &H2
                End If
                If radio_cfg(i).arm_group(0) Then
                    tmp_int = tmp_int + &H1
                End If
                Config(RF_BRELOK_ARM_BUTTON_GROUP_ADDRESS_START + i) = CByte(tmp_int)                ' сохраняем 
            Next

            ' заполняем группы охраны радиоипода снятия с охраны
            For i = 0 To 15 Step 1
                tmp_int = 0
                If radio_cfg(i).disarm_group(7) Then
                    tmp_int = tmp_int + &H80
                End If
                If radio_cfg(i).disarm_group(6) Then
                    tmp_int = tmp_int + OWNER8_PHONE_W8
                End If
                If radio_cfg(i).disarm_group(5) Then
                    tmp_int = tmp_int + &H20
                End If
                If radio_cfg(i).disarm_group(4) Then
                    tmp_int = tmp_int + &H10
                End If
                If radio_cfg(i).disarm_group(3) Then
                    tmp_int = tmp_int + &H8
                End If
                If radio_cfg(i).disarm_group(2) Then
                    tmp_int = tmp_int + &H4
                End If
                If radio_cfg(i).disarm_group(1) Then
                    tmp_int = tmp_int + &H2
                End If
                If radio_cfg(i).disarm_group(0) Then
                    tmp_int = tmp_int + &H1
                End If
                Config(RF_BRELOK_DISARM_BUTTON_GROUP_ADDRESS_START + i) = CByte(tmp_int)                ' сохраняем 
            Next

            ' заполняем группы охраны радиоипода СЧИТАТЬ СОСТОЯНИЕ
            For i = 0 To 15 Step 1
                tmp_int = 0
                If radio_cfg(i).home_group(7) Then
                    tmp_int = tmp_int + &H80
                End If
                If radio_cfg(i).home_group(6) Then
                    tmp_int = tmp_int + OWNER8_PHONE_W8
                End If
                If radio_cfg(i).home_group(5) Then
                    tmp_int = tmp_int + &H20
                End If
                If radio_cfg(i).home_group(4) Then
                    tmp_int = tmp_int + &H10
                End If
                If radio_cfg(i).home_group(3) Then
                    tmp_int = tmp_int + &H8
                End If
                If radio_cfg(i).home_group(2) Then
                    tmp_int = tmp_int + &H4
                End If
                If radio_cfg(i).home_group(1) Then
                    tmp_int = tmp_int + &H2
                End If
                If radio_cfg(i).home_group(0) Then
                    tmp_int = tmp_int + &H1
                End If
                Config(RF_BRELOK_HOME_BUTTON_GROUP_ADDRESS_START + i) = CByte(tmp_int)                ' сохраняем 
            Next
            ' *************************************************************************************************************
            ' область инверсий
            ' *************************************************************************************************************
            ' маска тихих термодатчиков
            tmp_int = 0
            ' Silent flag of the eight temperature sensors.
            If termo_cfg(7).silent Then
                tmp_int = tmp_int + &H80
            End If
            If termo_cfg(6).silent Then
                tmp_int = tmp_int + OWNER8_PHONE_W8
            End If
            If termo_cfg(5).silent Then
                tmp_int = tmp_int + &H20
            End If
            If termo_cfg(4).silent Then
                tmp_int = tmp_int + &H10
            End If
            If termo_cfg(3).silent Then
                tmp_int = tmp_int + &H8
            End If
            If termo_cfg(2).silent Then
                tmp_int = tmp_int + &H4
            End If
            If termo_cfg(1).silent Then
                tmp_int = tmp_int + &H2
            End If
            If termo_cfg(0).silent Then
                tmp_int = tmp_int + &H1
            End If
            Config(TERMO_SILENT_ADDRESS_START) = CByte(tmp_int)
            ' отправка норм
            tmp_int = 0
            ' norma_event flag of inputs 0 to 7.
            If vxod_cfg(7).norma_event Then
                tmp_int = tmp_int + &H80
            End If
            If vxod_cfg(6).norma_event Then
                tmp_int = tmp_int + OWNER8_PHONE_W8
            End If
            If vxod_cfg(5).norma_event Then
                tmp_int = tmp_int + &H20
            End If
            If vxod_cfg(4).norma_event Then
                tmp_int = tmp_int + &H10
            End If
            If vxod_cfg(3).norma_event Then
                tmp_int = tmp_int + &H8
            End If
            If vxod_cfg(2).norma_event Then
                tmp_int = tmp_int + &H4
            End If
            If vxod_cfg(1).norma_event Then
                tmp_int = tmp_int + &H2
            End If
            If vxod_cfg(0).norma_event Then
                tmp_int = tmp_int + &H1
            End If
            Config(INPUT_NORMA_EVENT_ADDRESS_START) = CByte(tmp_int)
            ' маска инверсии входов
            tmp_int = 0
            ' Input inversion mask, built the same way as the output inversion mask above.
            If vxod_cfg(7).invert Then
                tmp_int = tmp_int + &H80
            End If         ' есть инверсия
            If vxod_cfg(6).invert Then
                tmp_int = tmp_int + OWNER8_PHONE_W8
            End If         ' есть инверсия
            If vxod_cfg(5).invert Then
                tmp_int = tmp_int + &H20
            End If         ' есть инверсия
            If vxod_cfg(4).invert Then
                tmp_int = tmp_int + &H10
            End If         ' есть инверсия
            If vxod_cfg(3).invert Then
                tmp_int = tmp_int + &H8
            End If         ' есть инверсия
            If vxod_cfg(2).invert Then
                tmp_int = tmp_int + &H4
            End If         ' есть инверсия
            If vxod_cfg(1).invert Then
                tmp_int = tmp_int + &H2
            End If         ' есть инверсия
            If vxod_cfg(0).invert Then
                tmp_int = tmp_int + &H1
            End If         ' есть инверсия
            Config(INPUT_INVERT_ADDRESS_START) = CByte(tmp_int)
            '  *************************************************************************************************************
            ' область паролей и владельцев
            ' *************************************************************************************************************
            ' код доступа Администратора
            tmp_address = 4100                ' задаем первый адресс записи
            ' From here on, settings are stored as four-byte records appended at tmp_address.
            ' Bytes +3 and +2 hold the high and low byte of a key, and +1 and +0 hold two data
            ' bytes. A record has no fixed place: each one the code skips moves all later ones up
            ' by four bytes, so only its key identifies it. A code shorter than four characters
            ' becomes 1234.
            If Len(TextBox_code.Text) < 4 Then
                temp_str = "Внимание!!!" + vbLf + "Неверно указан ""Секретный код управления Администратора"": " + TextBox_code.Text + vbLf + "Исправлено на значение: " + "1234"
                MsgBox(temp_str)
                TextBox_code.Text = "1234"
            End If

            ' The admin code fills two records: PIN_CODE_W1 with characters 1 and 2, then
            ' PIN_CODE_W2 with characters 3 and 4. Their key high bytes are zero. Characters after
            ' the fourth are ignored.
            Config(tmp_address + 3) = &H0                             ' слово 4
            Config(tmp_address + 2) = PIN_CODE_W1                             ' слово 4

            ' The earlier character goes in byte +1. For code 1234 the first record's data bytes
            ' are 49 and 50.
            Config(tmp_address + 1) = Asc(Mid(TextBox_code.Text, 1, 1))                            ' слово 4
            Config(tmp_address + 0) = Asc(Mid(TextBox_code.Text, 2, 1))                              ' слово 4     

            tmp_address = tmp_address + 4   ' задаем следующей строки для смещения

            Config(tmp_address + 3) = &H0                             ' слово 4
            Config(tmp_address + 2) = PIN_CODE_W2                             ' слово 4

            Config(tmp_address + 1) = Asc(Mid(TextBox_code.Text, 3, 1))                            ' слово 4
            Config(tmp_address + 0) = Asc(Mid(TextBox_code.Text, 4, 1))                              ' слово 4     

            tmp_address = tmp_address + 4   ' задаем следующей строки для смещения

            ' наполняем номера телефонов
            For i = 0 To 7 Step 1
                ' запись тел-номера
                For j = 0 To Len(owner_cfg(i).phone) \ 2 - 1 Step 1
                    ' Each phone is stored two characters per record, with key 1 + 8*i + j. i * 16
                    ' \ 2 evaluates as (i*16) \ 2, because * binds tighter than \. Owner 2 with 12
                    ' characters uses keys 17 to 22. Eight keys per owner hold 16 characters, and
                    ' a longer number reaches into the next owner's keys.
                    Config(tmp_address + 3) = CByte((1 + j + i * 16 \ 2) \ 256)
                    Config(tmp_address + 2) = CByte((1 + j + i * 16 \ 2) Mod 256)
                    Config(tmp_address + 1) = CByte(Asc(Mid(owner_cfg(i).phone, 1 + j * 2, 1)))
                    Config(tmp_address + 0) = CByte(Asc(Mid(owner_cfg(i).phone, 1 + j * 2 + 1, 1)))
                    tmp_address = tmp_address + 4   ' задаем следующей строки для смещения
                Next

                ' дополняем нулем НЕЧЕТНЫЕ номера
                If Len(owner_cfg(i).phone) Mod 2 = 1 Then
                    ' After the loop, j equals Len \ 2, so the odd last character gets the next
                    ' key with a zero as its second byte. An 11-character phone for owner 0 gives
                    ' keys 1 to 5 from pairs and key 6 for the eleventh character. An empty phone
                    ' writes no record.
                    Config(tmp_address + 3) = CByte((1 + j + i * 16 \ 2) \ 256)
                    Config(tmp_address + 2) = CByte((1 + j + i * 16 \ 2) Mod 256)
                    Config(tmp_address + 1) = CByte(Asc(Mid(owner_cfg(i).phone, 1 + j * 2, 1)))
                    Config(tmp_address + 0) = &H0
                    tmp_address = tmp_address + 4   ' задаем следующей строки для смещения
                End If
            Next

            ' *************************************************************************************************************
            ' область состояний выходов, владельцев входов, инвертирования 
            ' *************************************************************************************************************
            ' область состояний выходов в 24-ти часовом режиме охраны и наборов для постановки/снятия с охраны

            ' запись маски постановки на охрану
            tmp_int = 0
            ' Armed groups from the check boxes, with group 8 in &H80. This byte becomes data byte
            ' +0 of the MODE_FLAGS_W record.
            If CheckBox_armed_gr8.Checked Then
                tmp_int = tmp_int + &H80
            End If        ' есть постановка на охрану
            If CheckBox_armed_gr7.Checked Then
                tmp_int = tmp_int + OWNER8_PHONE_W8
            End If
            If CheckBox_armed_gr6.Checked Then
                tmp_int = tmp_int + &H20
            End If        ' есть постановка на охрану
            If CheckBox_armed_gr5.Checked Then
                tmp_int = tmp_int + &H10
            End If
            If CheckBox_armed_gr4.Checked Then
                tmp_int = tmp_int + &H8
            End If        ' есть постановка на охрану
            If CheckBox_armed_gr3.Checked Then
                tmp_int = tmp_int + &H4
            End If
            If CheckBox_armed_gr2.Checked Then
                tmp_int = tmp_int + &H2
            End If        ' есть постановка на охрану
            If CheckBox_armed_gr1.Checked Then
                tmp_int = tmp_int + &H1
            End If

            ' Flag byte for data byte +1. clear_buffer adds &H8 when it is NOT checked, unlike the
            ' other boxes. With block_arm, gprs_on and clear_buffer all checked, the byte is &H20
            ' + &H2 = &H22.
            tmp_int5 = 0
            If CheckBox_block_arm.Checked Then
                tmp_int5 = tmp_int5 + &H20
            End If
            If CheckBox_arm_wireless_control.Checked Then
                tmp_int5 = tmp_int5 + &H10
            End If
            If CheckBox_clear_buffer.Checked = False Then
                tmp_int5 = tmp_int5 + &H8
            End If
            If CheckBox_arm_wire_control.Checked Then
                tmp_int5 = tmp_int5 + &H4
            End If
            If CheckBox_gprs_on.Checked Then
                tmp_int5 = tmp_int5 + &H2
            End If
            If CheckBox_arm_silent.Checked Then
                tmp_int5 = tmp_int5 + &H1
            End If

            ' The MODE_FLAGS_W record is written only when at least one of its two bytes is
            ' nonzero. When both are zero there is no record and the cursor stays put.
            If tmp_int = 0 And tmp_int5 = 0 Then
            Else
                Config(tmp_address + 3) = &H0
                Config(tmp_address + 2) = MODE_FLAGS_W
                Config(tmp_address + 1) = CByte(tmp_int5)
                Config(tmp_address + 0) = CByte(tmp_int)
                tmp_address = tmp_address + 4
            End If

            ' запись маски состояния выходов моментально включенных
            tmp_int = 0
            ' Mask of the outputs whose state flag is set, with output 0 in &H1.
            If vyxod_cfg(7).state Then
                tmp_int = tmp_int + &H80
            End If         ' есть управление выходом
            If vyxod_cfg(6).state Then
                tmp_int = tmp_int + OWNER8_PHONE_W8
            End If         ' есть управление выходом
            If vyxod_cfg(5).state Then
                tmp_int = tmp_int + &H20
            End If         ' есть управление выходом
            If vyxod_cfg(4).state Then
                tmp_int = tmp_int + &H10
            End If         ' есть управление выходом
            If vyxod_cfg(3).state Then
                tmp_int = tmp_int + &H8
            End If         ' есть управление выходом
            If vyxod_cfg(2).state Then
                tmp_int = tmp_int + &H4
            End If         ' есть управление выходом
            If vyxod_cfg(1).state Then
                tmp_int = tmp_int + &H2
            End If         ' есть управление выходом
            If vyxod_cfg(0).state Then
                tmp_int = tmp_int + &H1
            End If         ' есть управление выходом

            ' No OUTPUT_STATE_W record when no output is set. Otherwise the mask goes in +0 and +1
            ' stays zero.
            If tmp_int = 0 Then
            Else
                Config(tmp_address + 3) = &H0
                Config(tmp_address + 2) = OUTPUT_STATE_W
                Config(tmp_address + 1) = &H0
                Config(tmp_address + 0) = CByte(tmp_int)
                tmp_address = tmp_address + 4
            End If

            ' наполняем последовательно температурные уставки
            For i = 0 To 15 Step 1                ' наполняем последовательно температурные уставки
                ' A negative setpoint is stored as its two's-complement byte, 256 + T, so -10
                ' becomes 246 and 25 stays 25. A value below -256 or above 255 makes CByte throw.
                If radio_cfg(i).Tmin < 0 Then
                    tmp_int2 = 256 + radio_cfg(i).Tmin
                Else
                    tmp_int2 = radio_cfg(i).Tmin
                End If
                If radio_cfg(i).Tmax < 0 Then
                    tmp_int3 = 256 + radio_cfg(i).Tmax
                Else
                    tmp_int3 = radio_cfg(i).Tmax
                End If
                ' A sensor whose converted pair is exactly T_MIN and T_MAX gets no record. Every
                ' other sensor gets one record at RADIO_1_MIN_MAX_W + i, with Tmin in the first
                ' data byte.
                If tmp_int2 = T_MIN And tmp_int3 = T_MAX Then

                Else
                    Config(tmp_address + 3) = CByte((RADIO_1_MIN_MAX_W + i) \ 256)
                    Config(tmp_address + 2) = CByte((RADIO_1_MIN_MAX_W + i) Mod 256)
                    Config(tmp_address + 1) = CByte(tmp_int2)
                    Config(tmp_address + 0) = CByte(tmp_int3)
                    tmp_address = tmp_address + 4
                End If
            Next

            ' заполняем группы владельцев 1-8
            For i = 0 To 3 Step 1
                ' Owners are stored in pairs: record OWNER_1_2_GROUP_W + i holds owner 2*i's group
                ' mask in +1 and owner 2*i+1's in +0. So i = 1 covers owners 2 and 3.
                tmp_int3 = 0
                If owner_cfg(i * 2 + 0).group(7) Then
                    tmp_int3 = tmp_int3 + &H80
                End If
                If owner_cfg(i * 2 + 0).group(6) Then
                    tmp_int3 = tmp_int3 + OWNER8_PHONE_W8
                End If
                If owner_cfg(i * 2 + 0).group(5) Then
                    tmp_int3 = tmp_int3 + &H20
                End If
                If owner_cfg(i * 2 + 0).group(4) Then
                    tmp_int3 = tmp_int3 + &H10
                End If
                If owner_cfg(i * 2 + 0).group(3) Then
                    tmp_int3 = tmp_int3 + &H8
                End If
                If owner_cfg(i * 2 + 0).group(2) Then
                    tmp_int3 = tmp_int3 + &H4
                End If
                If owner_cfg(i * 2 + 0).group(1) Then
                    tmp_int3 = tmp_int3 + &H2
                End If
                If owner_cfg(i * 2 + 0).group(0) Then
                    tmp_int3 = tmp_int3 + &H1
                End If

                tmp_int2 = 0
                If owner_cfg(i * 2 + 1).group(7) Then
                    tmp_int2 = tmp_int2 + &H80
                End If
                If owner_cfg(i * 2 + 1).group(6) Then
                    tmp_int2 = tmp_int2 + OWNER8_PHONE_W8
                End If
                If owner_cfg(i * 2 + 1).group(5) Then
                    tmp_int2 = tmp_int2 + &H20
                End If
                If owner_cfg(i * 2 + 1).group(4) Then
                    tmp_int2 = tmp_int2 + &H10
                End If
                If owner_cfg(i * 2 + 1).group(3) Then
                    tmp_int2 = tmp_int2 + &H8
                End If
                If owner_cfg(i * 2 + 1).group(2) Then
                    tmp_int2 = tmp_int2 + &H4
                End If
                If owner_cfg(i * 2 + 1).group(1) Then
                    tmp_int2 = tmp_int2 + &H2
                End If
                If owner_cfg(i * 2 + 1).group(0) Then
                    tmp_int2 = tmp_int2 + &H1
                End If

                ' Skipped only when both owners of the pair have the mask IN_7_8_GROUP_W.
                If tmp_int3 = IN_7_8_GROUP_W And tmp_int2 = IN_7_8_GROUP_W Then
                Else
                    Config(tmp_address + 3) = CByte((OWNER_1_2_GROUP_W + i) \ 256)
                    Config(tmp_address + 2) = CByte((OWNER_1_2_GROUP_W + i) Mod 256)
                    Config(tmp_address + 1) = CByte(tmp_int3)
                    Config(tmp_address + 0) = CByte(tmp_int2)
                    tmp_address = tmp_address + 4
                End If
            Next

            ' наполняем последовательно температурные уставки
            For i = 0 To 7 Step 1
                ' Same 256 + T conversion as the radio setpoints, for the eight DS1820 sensors.
                If termo_cfg(i).Tmin < 0 Then
                    tmp_int2 = 256 + termo_cfg(i).Tmin
                Else
                    tmp_int2 = termo_cfg(i).Tmin
                End If
                If termo_cfg(i).Tmax < 0 Then
                    tmp_int3 = 256 + termo_cfg(i).Tmax
                Else
                    tmp_int3 = termo_cfg(i).Tmax
                End If
                ' The rule is the same as for the radio setpoints: a pair of exactly T_MIN and
                ' T_MAX is omitted, otherwise one record is written at DS1820_1_MIN_MAX_W + i.
                If tmp_int2 = T_MIN And tmp_int3 = T_MAX Then

                Else
                    Config(tmp_address + 3) = CByte((DS1820_1_MIN_MAX_W + i) \ 256)
                    Config(tmp_address + 2) = CByte((DS1820_1_MIN_MAX_W + i) Mod 256)
                    Config(tmp_address + 1) = CByte(tmp_int2)
                    Config(tmp_address + 0) = CByte(tmp_int3)
                    tmp_address = tmp_address + 4
                End If
            Next

            ' запись КОДОВ ДАТЧИКОВ температуры
            For i = 0 To 7 Step 1
                ' Only a code of exactly 16 characters is stored. It becomes four records keyed
                ' 100 + 4*i + j, each holding two hex pairs. i * 8 \ 2 is 4*i, so sensor 1 uses
                ' keys 104 to 107.
                If (Len(termo_cfg(i).code) = 16) Then
                    For j = 0 To 3 Step 1
                        Config(tmp_address + 3) = CByte((100 + j + i * 8 \ 2) \ 256)
                        Config(tmp_address + 2) = CByte((100 + j + i * 8 \ 2) Mod 256)
                        ' CByte accepts the &H prefix and reads the two characters as hex. A
                        ' non-hex character throws and ends the pass.
                        Config(tmp_address + 1) = CByte("&H" + Mid(termo_cfg(i).code, 1 + j * 4, 2))
                        Config(tmp_address + 0) = CByte("&H" + Mid(termo_cfg(i).code, 1 + j * 4 + 2, 2))
                        tmp_address = tmp_address + 4
                    Next
                Else
                    ' A non-empty code of any other length is dropped from both the image and
                    ' termo_cfg, after a message. An empty code is skipped silently.
                    If Len(termo_cfg(i).code) > 0 Then
                        temp_str = "Внимание!!!" + vbLf + "Неверная длина кода термодатчика-" + CStr(i + 1) + vbLf + "Код датчика удален!!!"
                        MsgBox(temp_str)
                        termo_cfg(i).code = ""
                    End If
                End If
            Next
            ' запись КОДОВ IButton
            For i = 0 To 11 Step 1
                ' A code of length IButton_max becomes three records keyed 132 + 3*i + j, built
                ' from characters 1 to 12 read from the end. Record j = 0 takes characters 11-12
                ' in +1 and 9-10 in +0, and record j = 2 takes 3-4 and 1-2. IButton 1 uses keys
                ' 135 to 137.
                If (Len(IButton_cfg(i).code) = IButton_max) Then
                    For j = 0 To 2 Step 1
                        Config(tmp_address + 3) = CByte((132 + j + i * 6 \ 2) \ 256)
                        Config(tmp_address + 2) = CByte((132 + j + i * 6 \ 2) Mod 256)
                        Config(tmp_address + 1) = CByte("&H" + Mid(IButton_cfg(i).code, 1 + (2 - j) * 4 + 2, 2))
                        Config(tmp_address + 0) = CByte("&H" + Mid(IButton_cfg(i).code, 1 + (2 - j) * 4, 2))
                        tmp_address = tmp_address + 4
                    Next
                Else
                    ' Same dropping rule as for the temperature sensor codes. The cleared code
                    ' also leaves IButton_cfg.
                    If Len(IButton_cfg(i).code) > 0 Then
                        temp_str = "Внимание!!!" + vbLf + "Неверная длина кода IButton-" + CStr(i + 1) + vbLf + "Код IButton удален!!!"
                        MsgBox(temp_str)
                        IButton_cfg(i).code = ""
                    End If
                End If
            Next

            ' заполняем группы IButton
            For i = 0 To 5 Step 1
                ' Twelve IButtons share six records, IBUTTON_1_2_GROUP_W + i. Even-numbered
                ' IButtons go in +1 and odd-numbered ones in +0.
                tmp_int3 = 0
                If IButton_cfg(i * 2 + 0).group(7) Then
                    tmp_int3 = tmp_int3 + &H80
                End If
                If IButton_cfg(i * 2 + 0).group(6) Then
                    tmp_int3 = tmp_int3 + OWNER8_PHONE_W8
                End If
                If IButton_cfg(i * 2 + 0).group(5) Then
                    tmp_int3 = tmp_int3 + &H20
                End If
                If IButton_cfg(i * 2 + 0).group(4) Then
                    tmp_int3 = tmp_int3 + &H10
                End If
                If IButton_cfg(i * 2 + 0).group(3) Then
                    tmp_int3 = tmp_int3 + &H8
                End If
                If IButton_cfg(i * 2 + 0).group(2) Then
                    tmp_int3 = tmp_int3 + &H4
                End If
                If IButton_cfg(i * 2 + 0).group(1) Then
                    tmp_int3 = tmp_int3 + &H2
                End If
                If IButton_cfg(i * 2 + 0).group(0) Then
                    tmp_int3 = tmp_int3 + &H1
                End If

                tmp_int2 = 0
                If IButton_cfg(i * 2 + 1).group(7) Then
                    tmp_int2 = tmp_int2 + &H80
                End If
                If IButton_cfg(i * 2 + 1).group(6) Then
                    tmp_int2 = tmp_int2 + OWNER8_PHONE_W8
                End If
                If IButton_cfg(i * 2 + 1).group(5) Then
                    tmp_int2 = tmp_int2 + &H20
                End If
                If IButton_cfg(i * 2 + 1).group(4) Then
                    tmp_int2 = tmp_int2 + &H10
                End If
                If IButton_cfg(i * 2 + 1).group(3) Then
                    tmp_int2 = tmp_int2 + &H8
                End If
                If IButton_cfg(i * 2 + 1).group(2) Then
                    tmp_int2 = tmp_int2 + &H4
                End If
                If IButton_cfg(i * 2 + 1).group(1) Then
                    tmp_int2 = tmp_int2 + &H2
                End If
                If IButton_cfg(i * 2 + 1).group(0) Then
                    tmp_int2 = tmp_int2 + &H1
                End If

                ' Skipped when both masks of the pair equal IN_7_8_GROUP_W.
                If tmp_int3 = IN_7_8_GROUP_W And tmp_int2 = IN_7_8_GROUP_W Then
                Else
                    Config(tmp_address + 3) = CByte((IBUTTON_1_2_GROUP_W + i) \ 256)
                    Config(tmp_address + 2) = CByte((IBUTTON_1_2_GROUP_W + i) Mod 256)
                    Config(tmp_address + 1) = CByte(tmp_int3)
                    Config(tmp_address + 0) = CByte(tmp_int2)
                    tmp_address = tmp_address + 4
                End If
            Next

            ' заполняем группы термодатчиков
            For i = 0 To 3 Step 1
                ' Temperature sensor groups in four paired records. Sensor 2*i goes in +1 and
                ' sensor 2*i+1 in +0.
                tmp_int3 = 0
                If termo_cfg(i * 2 + 0).group(7) Then
                    tmp_int3 = tmp_int3 + &H80
                End If
                If termo_cfg(i * 2 + 0).group(6) Then
                    tmp_int3 = tmp_int3 + OWNER8_PHONE_W8
                End If
                If termo_cfg(i * 2 + 0).group(5) Then
                    tmp_int3 = tmp_int3 + &H20
                End If
                If termo_cfg(i * 2 + 0).group(4) Then
                    tmp_int3 = tmp_int3 + &H10
                End If
                If termo_cfg(i * 2 + 0).group(3) Then
                    tmp_int3 = tmp_int3 + &H8
                End If
                If termo_cfg(i * 2 + 0).group(2) Then
                    tmp_int3 = tmp_int3 + &H4
                End If
                If termo_cfg(i * 2 + 0).group(1) Then
                    tmp_int3 = tmp_int3 + &H2
                End If
                If termo_cfg(i * 2 + 0).group(0) Then
                    tmp_int3 = tmp_int3 + &H1
                End If

                tmp_int2 = 0
                If termo_cfg(i * 2 + 1).group(7) Then
                    tmp_int2 = tmp_int2 + &H80
                End If
                If termo_cfg(i * 2 + 1).group(6) Then
                    tmp_int2 = tmp_int2 + OWNER8_PHONE_W8
                End If
                If termo_cfg(i * 2 + 1).group(5) Then
                    tmp_int2 = tmp_int2 + &H20
                End If
                If termo_cfg(i * 2 + 1).group(4) Then
                    tmp_int2 = tmp_int2 + &H10
                End If
                If termo_cfg(i * 2 + 1).group(3) Then
                    tmp_int2 = tmp_int2 + &H8
                End If
                If termo_cfg(i * 2 + 1).group(2) Then
                    tmp_int2 = tmp_int2 + &H4
                End If
                If termo_cfg(i * 2 + 1).group(1) Then
                    tmp_int2 = tmp_int2 + &H2
                End If
                If termo_cfg(i * 2 + 1).group(0) Then
                    tmp_int2 = tmp_int2 + &H1
                End If

                ' Skipped only when both masks are exactly 1, that is, only group(0) set on both
                ' sensors.
                If tmp_int3 = 1 And tmp_int2 = 1 Then
                Else
                    Config(tmp_address + 3) = CByte((DS1820_1_2_GROUP_W + i) \ 256)
                    Config(tmp_address + 2) = CByte((DS1820_1_2_GROUP_W + i) Mod 256)
                    Config(tmp_address + 1) = CByte(tmp_int3)
                    Config(tmp_address + 0) = CByte(tmp_int2)
                    tmp_address = tmp_address + 4
                End If
            Next

            ' записывает маску доступа 220-го входа к звонку и выходам для быстрой отправки СМС и звонков
            tmp_int3 = 0
            ' vxod_cfg(8)'s group mask goes in +1 and vxod_cfg(9)'s in +0 of a single
            ' TAMPER_220_GROUP_W record.
            If vxod_cfg(8).group(7) Then
                tmp_int3 = tmp_int3 + &H80
            End If
            If vxod_cfg(8).group(6) Then
                tmp_int3 = tmp_int3 + OWNER8_PHONE_W8
            End If
            If vxod_cfg(8).group(5) Then
                tmp_int3 = tmp_int3 + &H20
            End If
            If vxod_cfg(8).group(4) Then
                tmp_int3 = tmp_int3 + &H10
            End If
            If vxod_cfg(8).group(3) Then
                tmp_int3 = tmp_int3 + &H8
            End If
            If vxod_cfg(8).group(2) Then
                tmp_int3 = tmp_int3 + &H4
            End If
            If vxod_cfg(8).group(1) Then
                tmp_int3 = tmp_int3 + &H2
            End If
            If vxod_cfg(8).group(0) Then
                tmp_int3 = tmp_int3 + &H1
            End If

            tmp_int2 = 0
            If vxod_cfg(9).group(7) Then
                tmp_int2 = tmp_int2 + &H80
            End If
            If vxod_cfg(9).group(6) Then
                tmp_int2 = tmp_int2 + OWNER8_PHONE_W8
            End If
            If vxod_cfg(9).group(5) Then
                tmp_int2 = tmp_int2 + &H20
            End If
            If vxod_cfg(9).group(4) Then
                tmp_int2 = tmp_int2 + &H10
            End If
            If vxod_cfg(9).group(3) Then
                tmp_int2 = tmp_int2 + &H8
            End If
            If vxod_cfg(9).group(2) Then
                tmp_int2 = tmp_int2 + &H4
            End If
            If vxod_cfg(9).group(1) Then
                tmp_int2 = tmp_int2 + &H2
            End If
            If vxod_cfg(9).group(0) Then
                tmp_int2 = tmp_int2 + &H1
            End If

            ' Skipped only for this exact pair: OWNER8_PHONE_W8 for vxod_cfg(8) and &H80, which is
            ' group(7) alone, for vxod_cfg(9).
            If tmp_int3 = OWNER8_PHONE_W8 And tmp_int2 = &H80 Then
            Else
                Config(tmp_address + 3) = &H0
                Config(tmp_address + 2) = TAMPER_220_GROUP_W
                Config(tmp_address + 1) = CByte(tmp_int3)
                Config(tmp_address + 0) = CByte(tmp_int2)
                tmp_address = tmp_address + 4
            End If

            ' записывает маску доступа для взятия с охраны и снятия с помощью смс
            tmp_int3 = 0
            ' sms_arm owner mask for +1. The sms_disarm mask built next goes in +0.
            If owner_cfg(7).sms_arm Then
                tmp_int3 = tmp_int3 + &H80
            End If
            If owner_cfg(6).sms_arm Then
                tmp_int3 = tmp_int3 + OWNER8_PHONE_W8
            End If
            If owner_cfg(5).sms_arm Then
                tmp_int3 = tmp_int3 + &H20
            End If
            If owner_cfg(4).sms_arm Then
                tmp_int3 = tmp_int3 + &H10
            End If
            If owner_cfg(3).sms_arm Then
                tmp_int3 = tmp_int3 + &H8
            End If
            If owner_cfg(2).sms_arm Then
                tmp_int3 = tmp_int3 + &H4
            End If
            If owner_cfg(1).sms_arm Then
                tmp_int3 = tmp_int3 + &H2
            End If
            If owner_cfg(0).sms_arm Then
                tmp_int3 = tmp_int3 + &H1
            End If

            tmp_int2 = 0
            If owner_cfg(7).sms_disarm Then
                tmp_int2 = tmp_int2 + &H80
            End If
            If owner_cfg(6).sms_disarm Then
                tmp_int2 = tmp_int2 + OWNER8_PHONE_W8
            End If
            If owner_cfg(5).sms_disarm Then
                tmp_int2 = tmp_int2 + &H20
            End If
            If owner_cfg(4).sms_disarm Then
                tmp_int2 = tmp_int2 + &H10
            End If
            If owner_cfg(3).sms_disarm Then
                tmp_int2 = tmp_int2 + &H8
            End If
            If owner_cfg(2).sms_disarm Then
                tmp_int2 = tmp_int2 + &H4
            End If
            If owner_cfg(1).sms_disarm Then
                tmp_int2 = tmp_int2 + &H2
            End If
            If owner_cfg(0).sms_disarm Then
                tmp_int2 = tmp_int2 + &H1
            End If

            ' The SMS_ARM_DISARM_W record is omitted only when no owner may arm or disarm by SMS.
            If tmp_int3 = &H0 And tmp_int2 = 0 Then
            Else
                Config(tmp_address + 3) = &H0
                Config(tmp_address + 2) = SMS_ARM_DISARM_W
                Config(tmp_address + 1) = CByte(tmp_int3)
                Config(tmp_address + 0) = CByte(tmp_int2)
                tmp_address = tmp_address + 4
            End If

            tmp_int3 = 0
            ' all_sms owner mask goes in +1 and the ring mask in +0. The record is skipped when
            ' both equal IN_7_8_GROUP_W.
            If owner_cfg(7).all_sms Then
                tmp_int3 = tmp_int3 + &H80
            End If
            If owner_cfg(6).all_sms Then
                tmp_int3 = tmp_int3 + OWNER8_PHONE_W8
            End If
            If owner_cfg(5).all_sms Then
                tmp_int3 = tmp_int3 + &H20
            End If
            If owner_cfg(4).all_sms Then
                tmp_int3 = tmp_int3 + &H10
            End If
            If owner_cfg(3).all_sms Then
                tmp_int3 = tmp_int3 + &H8
            End If
            If owner_cfg(2).all_sms Then
                tmp_int3 = tmp_int3 + &H4
            End If
            If owner_cfg(1).all_sms Then
                tmp_int3 = tmp_int3 + &H2
            End If
            If owner_cfg(0).all_sms Then
                tmp_int3 = tmp_int3 + &H1
            End If

            tmp_int2 = 0
            If owner_cfg(7).ring Then
                tmp_int2 = tmp_int2 + &H80
            End If
            If owner_cfg(6).ring Then
                tmp_int2 = tmp_int2 + OWNER8_PHONE_W8
            End If
            If owner_cfg(5).ring Then
                tmp_int2 = tmp_int2 + &H20
            End If
            If owner_cfg(4).ring Then
                tmp_int2 = tmp_int2 + &H10
            End If
            If owner_cfg(3).ring Then
                tmp_int2 = tmp_int2 + &H8
            End If
            If owner_cfg(2).ring Then
                tmp_int2 = tmp_int2 + &H4
            End If
            If owner_cfg(1).ring Then
                tmp_int2 = tmp_int2 + &H2
            End If
            If owner_cfg(0).ring Then
                tmp_int2 = tmp_int2 + &H1
            End If

            If tmp_int3 = IN_7_8_GROUP_W And tmp_int2 = IN_7_8_GROUP_W Then
            Else
                Config(tmp_address + 3) = &H0
                Config(tmp_address + 2) = SMS_RING_W
                Config(tmp_address + 1) = CByte(tmp_int3)
                Config(tmp_address + 0) = CByte(tmp_int2)
                tmp_address = tmp_address + 4
            End If

            tmp_int3 = 0
            ' Owner answer mask for data byte +1 of the ANSWER_ARM_PARAMETER_W record.
            If owner_cfg(7).answer Then
                tmp_int3 = tmp_int3 + &H80
            End If
            If owner_cfg(6).answer Then
                tmp_int3 = tmp_int3 + OWNER8_PHONE_W8
            End If
            If owner_cfg(5).answer Then
                tmp_int3 = tmp_int3 + &H20
            End If
            If owner_cfg(4).answer Then
                tmp_int3 = tmp_int3 + &H10
            End If
            If owner_cfg(3).answer Then
                tmp_int3 = tmp_int3 + &H8
            End If
            If owner_cfg(2).answer Then
                tmp_int3 = tmp_int3 + &H4
            End If
            If owner_cfg(1).answer Then
                tmp_int3 = tmp_int3 + &H2
            End If
            If owner_cfg(0).answer Then
                tmp_int3 = tmp_int3 + &H1
            End If

            tmp_int2 = 0
            ' ComboBox_485_arm_delay's index is the low nibble and ComboBox_1W_arm_delay's the
            ' high nibble, so indices 2 and 1 give 2 + &H10 = &H12. Each index must be 0 to 15 to
            ' stay in its nibble. With no selection in either box the sum is -17, and CByte
            ' throws.
            tmp_int2 = ComboBox_485_arm_delay.SelectedIndex + &H10 * ComboBox_1W_arm_delay.SelectedIndex

            ' Skipped when the answer mask is IN_7_8_GROUP_W and both indices are 3, which gives
            ' &H33.
            If tmp_int3 = IN_7_8_GROUP_W And tmp_int2 = &H33 Then
            Else
                Config(tmp_address + 3) = &H0
                Config(tmp_address + 2) = ANSWER_ARM_PARAMETER_W
                Config(tmp_address + 1) = CByte(tmp_int3)
                Config(tmp_address + 0) = CByte(tmp_int2)
                tmp_address = tmp_address + 4
            End If

            ' Sixteen radio sensors share eight group records, RADIO_1_2_GROUP_W + i. Sensor 2*i
            ' goes in +1 and sensor 2*i+1 in +0, and the record is skipped when both masks are
            ' exactly 1.
            For i = 0 To 7 Step 1
                tmp_int3 = 0
                If radio_cfg(i * 2 + 0).group(7) Then
                    tmp_int3 = tmp_int3 + &H80
                End If
                If radio_cfg(i * 2 + 0).group(6) Then
                    tmp_int3 = tmp_int3 + OWNER8_PHONE_W8
                End If
                If radio_cfg(i * 2 + 0).group(5) Then
                    tmp_int3 = tmp_int3 + &H20
                End If
                If radio_cfg(i * 2 + 0).group(4) Then
                    tmp_int3 = tmp_int3 + &H10
                End If
                If radio_cfg(i * 2 + 0).group(3) Then
                    tmp_int3 = tmp_int3 + &H8
                End If
                If radio_cfg(i * 2 + 0).group(2) Then
                    tmp_int3 = tmp_int3 + &H4
                End If
                If radio_cfg(i * 2 + 0).group(1) Then
                    tmp_int3 = tmp_int3 + &H2
                End If
                If radio_cfg(i * 2 + 0).group(0) Then
                    tmp_int3 = tmp_int3 + &H1
                End If

                tmp_int2 = 0
                If radio_cfg(i * 2 + 1).group(7) Then
                    tmp_int2 = tmp_int2 + &H80
                End If
                If radio_cfg(i * 2 + 1).group(6) Then
                    tmp_int2 = tmp_int2 + OWNER8_PHONE_W8
                End If
                If radio_cfg(i * 2 + 1).group(5) Then
                    tmp_int2 = tmp_int2 + &H20
                End If
                If radio_cfg(i * 2 + 1).group(4) Then
                    tmp_int2 = tmp_int2 + &H10
                End If
                If radio_cfg(i * 2 + 1).group(3) Then
                    tmp_int2 = tmp_int2 + &H8
                End If
                If radio_cfg(i * 2 + 1).group(2) Then
                    tmp_int2 = tmp_int2 + &H4
                End If
                If radio_cfg(i * 2 + 1).group(1) Then
                    tmp_int2 = tmp_int2 + &H2
                End If
                If radio_cfg(i * 2 + 1).group(0) Then
                    tmp_int2 = tmp_int2 + &H1
                End If

                If tmp_int3 = 1 And tmp_int2 = 1 Then
                Else
                    Config(tmp_address + 3) = CByte((RADIO_1_2_GROUP_W + i) \ 256)
                    Config(tmp_address + 2) = CByte((RADIO_1_2_GROUP_W + i) Mod 256)
                    Config(tmp_address + 1) = CByte(tmp_int3)
                    Config(tmp_address + 0) = CByte(tmp_int2)
                    tmp_address = tmp_address + 4
                End If
            Next

            For i = 0 To 15 Step 1               ' наполняем последовательно датчиками
                ' Only an 8-character code is stored, as two records keyed 192 + 2*i + j, each
                ' holding two hex pairs. Sensor 5 uses keys 202 and 203.
                If (Len(radio_cfg(i).code) = 8) Then
                    For j = 0 To 1 Step 1
                        Config(tmp_address + 3) = CByte((192 + j + i * 4 \ 2) \ 256)
                        Config(tmp_address + 2) = CByte((192 + j + i * 4 \ 2) Mod 256)
                        Config(tmp_address + 1) = CByte("&H" + Mid(radio_cfg(i).code, 1 + j * 4, 2))
                        Config(tmp_address + 0) = CByte("&H" + Mid(radio_cfg(i).code, 1 + j * 4 + 2, 2))
                        tmp_address = tmp_address + 4
                    Next
                Else
                    ' A non-empty code of the wrong length is removed from radio_cfg as well,
                    ' after a message.
                    If Len(radio_cfg(i).code) > 0 Then
                        temp_str = "Внимание!!!" + vbLf + "Неверная длина кода радиодатчика-" + CStr(i + 1) + vbLf + "Код датчика удален!!!"
                        MsgBox(temp_str)
                        radio_cfg(i).code = ""
                    End If
                End If
            Next

            ' наполняем последовательно температурные уставки нагрева
            For i = 0 To 3 Step 1               ' наполняем последовательно температурные уставки
                ' The heating setpoints Tn of sensors 2*i and 2*i+1 share one record at
                ' DS1820_1_2_T_NAGREV_W + i, after the 256 + T conversion. The even sensor goes in
                ' +1.
                If termo_cfg(i * 2 + 0).Tn < 0 Then
                    tmp_int2 = 256 + termo_cfg(i * 2 + 0).Tn
                Else
                    tmp_int2 = termo_cfg(i * 2 + 0).Tn
                End If
                If termo_cfg(i * 2 + 1).Tn < 0 Then
                    tmp_int3 = 256 + termo_cfg(i * 2 + 1).Tn
                Else
                    tmp_int3 = termo_cfg(i * 2 + 1).Tn
                End If
                ' A converted value equal to DS1820_8_MIN_MAX_W is replaced by &H80. A pair that
                ' ends as &H80 and &H80 gets no record.
                If tmp_int2 = DS1820_8_MIN_MAX_W Then
                    tmp_int2 = &H80
                End If
                If tmp_int3 = DS1820_8_MIN_MAX_W Then
                    tmp_int3 = &H80
                End If
                If tmp_int2 = &H80 And tmp_int3 = &H80 Then

                Else
                    Config(tmp_address + 3) = CByte((DS1820_1_2_T_NAGREV_W + i) \ 256)
                    Config(tmp_address + 2) = CByte((DS1820_1_2_T_NAGREV_W + i) Mod 256)
                    Config(tmp_address + 1) = CByte(tmp_int2)
                    Config(tmp_address + 0) = CByte(tmp_int3)
                    tmp_address = tmp_address + 4
                End If
            Next

            ' наполняем температурные уставки PULT
            For i = 0 To 7 Step 1                ' наполняем последовательно температурные уставки
                ' Same rule for the radio sensors: sixteen Tn values in eight records at
                ' RADIO_1_2_T_NAGREV_W + i.
                If radio_cfg(i * 2 + 0).Tn < 0 Then
                    tmp_int2 = 256 + radio_cfg(i * 2 + 0).Tn
                Else
                    tmp_int2 = radio_cfg(i * 2 + 0).Tn
                End If
                If radio_cfg(i * 2 + 1).Tn < 0 Then
                    tmp_int3 = 256 + radio_cfg(i * 2 + 1).Tn
                Else
                    tmp_int3 = radio_cfg(i * 2 + 1).Tn
                End If
                If tmp_int2 = DS1820_8_MIN_MAX_W Then
                    tmp_int2 = &H80
                End If
                If tmp_int3 = DS1820_8_MIN_MAX_W Then
                    tmp_int3 = &H80
                End If
                If tmp_int2 = &H80 And tmp_int3 = &H80 Then

                Else
                    Config(tmp_address + 3) = CByte((RADIO_1_2_T_NAGREV_W + i) \ 256)
                    Config(tmp_address + 2) = CByte((RADIO_1_2_T_NAGREV_W + i) Mod 256)
                    Config(tmp_address + 1) = CByte(tmp_int2)
                    Config(tmp_address + 0) = CByte(tmp_int3)
                    tmp_address = tmp_address + 4
                End If
            Next

            ' запись группового параметра входов по задержкам и тихим входам
            For i = 0 To 3 Step 1                ' наполняем последовательно маскими результатов охраны
                ' запись маски тихих входов и 24-х часовой охраны и задержек
                tmp_int2 = 0
                ' One byte per input: silent adds &H80, _24h adds OWNER8_PHONE_W8, and delay is
                ' added on top. The byte is a plain sum, so the flags and the delay only stay
                ' apart while delay is below both flag weights. A silent input with delay 5 gives
                ' &H85.
                If vxod_cfg(i * 2 + 0).silent Then
                    tmp_int2 = tmp_int2 + &H80
                End If
                If vxod_cfg(i * 2 + 0)._24h Then
                    tmp_int2 = tmp_int2 + OWNER8_PHONE_W8
                End If
                tmp_int2 = tmp_int2 + vxod_cfg(i * 2 + 0).delay

                tmp_int3 = 0
                If vxod_cfg(i * 2 + 1).silent Then
                    tmp_int3 = tmp_int3 + &H80
                End If
                If vxod_cfg(i * 2 + 1)._24h Then
                    tmp_int3 = tmp_int3 + OWNER8_PHONE_W8
                End If
                tmp_int3 = tmp_int3 + vxod_cfg(i * 2 + 1).delay

                ' An IN_1_2_PARAMETER_W record is written only when at least one input of the pair
                ' has a nonzero byte.
                If tmp_int2 = 0 And tmp_int3 = 0 Then
                Else
                    Config(tmp_address + 3) = CByte((IN_1_2_PARAMETER_W + i) \ 256)
                    Config(tmp_address + 2) = CByte((IN_1_2_PARAMETER_W + i) Mod 256)
                    Config(tmp_address + 1) = CByte(tmp_int2)
                    Config(tmp_address + 0) = CByte(tmp_int3)
                    tmp_address = tmp_address + 4
                End If
            Next
            ' запись группового параметра пульта по задержкам и тихим входам
            For i = 0 To 7 Step 1                ' наполняем последовательно маскими результатов охраны
                ' запись маски тихих входов и 24-х часовой охраны и задержек
                tmp_int2 = 0
                ' Same packing for the radio sensors: silent, _24h and delay, eight paired
                ' records.
                If radio_cfg(i * 2 + 0).silent Then
                    tmp_int2 = tmp_int2 + &H80
                End If
                If radio_cfg(i * 2 + 0)._24h Then
                    tmp_int2 = tmp_int2 + OWNER8_PHONE_W8
                End If
                tmp_int2 = tmp_int2 + radio_cfg(i * 2 + 0).delay

                tmp_int3 = 0
                If radio_cfg(i * 2 + 1).silent Then
                    tmp_int3 = tmp_int3 + &H80
                End If
                If radio_cfg(i * 2 + 1)._24h Then
                    tmp_int3 = tmp_int3 + OWNER8_PHONE_W8
                End If
                tmp_int3 = tmp_int3 + radio_cfg(i * 2 + 1).delay

                If tmp_int2 = 0 And tmp_int3 = 0 Then
                Else
                    Config(tmp_address + 3) = CByte((RADIO_1_2_PARAMETER_W + i) \ 256)
                    Config(tmp_address + 2) = CByte((RADIO_1_2_PARAMETER_W + i) Mod 256)
                    Config(tmp_address + 1) = CByte(tmp_int2)
                    Config(tmp_address + 0) = CByte(tmp_int3)
                    tmp_address = tmp_address + 4
                End If
            Next

            ' запись параметров входов по группам
            For i = 0 To 3 Step 1                ' последовательно заполняем ячейки групп доступа
                ' считаем значение 1-й группы
                tmp_int2 = 0
                ' Input groups in four paired records, IN_1_2_GROUP_W + i. Input 2*i goes in +1
                ' and input 2*i+1 in +0.
                If vxod_cfg(i * 2 + 0).group(7) Then
                    tmp_int2 = tmp_int2 + &H80
                End If
                If vxod_cfg(i * 2 + 0).group(6) Then
                    tmp_int2 = tmp_int2 + OWNER8_PHONE_W8
                End If
                If vxod_cfg(i * 2 + 0).group(5) Then
                    tmp_int2 = tmp_int2 + &H20
                End If
                If vxod_cfg(i * 2 + 0).group(4) Then
                    tmp_int2 = tmp_int2 + &H10
                End If
                If vxod_cfg(i * 2 + 0).group(3) Then
                    tmp_int2 = tmp_int2 + &H8
                End If
                If vxod_cfg(i * 2 + 0).group(2) Then
                    tmp_int2 = tmp_int2 + &H4
                End If
                If vxod_cfg(i * 2 + 0).group(1) Then
                    tmp_int2 = tmp_int2 + &H2
                End If
                If vxod_cfg(i * 2 + 0).group(0) Then
                    tmp_int2 = tmp_int2 + &H1
                End If

                ' считаем значение 2-й группы
                tmp_int3 = 0
                If vxod_cfg(i * 2 + 1).group(7) Then
                    tmp_int3 = tmp_int3 + &H80
                End If
                If vxod_cfg(i * 2 + 1).group(6) Then
                    tmp_int3 = tmp_int3 + OWNER8_PHONE_W8
                End If
                If vxod_cfg(i * 2 + 1).group(5) Then
                    tmp_int3 = tmp_int3 + &H20
                End If
                If vxod_cfg(i * 2 + 1).group(4) Then
                    tmp_int3 = tmp_int3 + &H10
                End If
                If vxod_cfg(i * 2 + 1).group(3) Then
                    tmp_int3 = tmp_int3 + &H8
                End If
                If vxod_cfg(i * 2 + 1).group(2) Then
                    tmp_int3 = tmp_int3 + &H4
                End If
                If vxod_cfg(i * 2 + 1).group(1) Then
                    tmp_int3 = tmp_int3 + &H2
                End If
                If vxod_cfg(i * 2 + 1).group(0) Then
                    tmp_int3 = tmp_int3 + &H1
                End If


                ' Skipped when both inputs of the pair have only group(0) set.
                If tmp_int2 = 1 And tmp_int3 = 1 Then
                Else
                    Config(tmp_address + 3) = CByte((IN_1_2_GROUP_W + i) \ 256)
                    Config(tmp_address + 2) = CByte((IN_1_2_GROUP_W + i) Mod 256)
                    Config(tmp_address + 1) = CByte(tmp_int2)
                    Config(tmp_address + 0) = CByte(tmp_int3)
                    tmp_address = tmp_address + 4
                End If
            Next

            ' находим и записываем контрольную сумму блока
            checksum = 0
            ' XOR of every byte from 0 to 8191, covering header, texts, fill bytes and records,
            ' stored at 8192, which itself is outside the sum. If &H12 and &H34 were the only
            ' nonzero bytes, the result would be &H26. Any later change to bytes below 8192 needs
            ' this value recomputed.
            For i = 0 To 8191 Step 1
                checksum = checksum Xor Config(i)
            Next
            Config(8192) = checksum

        Catch ex As Exception
            ' The caller shows the message and stops, as the partly built image stays in Config.
            Throw
        End Try

    End Sub
End Class

Partial Public Class Form_main
    Inherits Form

    ''' <summary>
    ''' Fills the in-memory tables (vxod_cfg, vyxod_cfg, radio_cfg, termo_cfg, owner_cfg,
    ''' IButton_cfg) and the settings controls from the memory image in Config. Two kinds of data
    ''' are read. Fixed addresses come first. After that, keyed records come from whichever virtual
    ''' EEPROM bank carries the marker. Any exception on the way shows its text and ends loading at
    ''' that point. This includes an index past the end of Config and a stored byte too large for a
    ''' SelectedIndex. Every field after the failure keeps whatever value it held before this call.
    ''' </summary>
    Private Sub show_config()
        ' i, j and k are shared by every section. i is the byte offset inside a name or the slot
        ' number in a bank scan, j picks the input, sensor, owner or pair, and k picks the part of
        ' a split value. In the mode-flag and output-state sections j also takes cascade
        ' quotients, so its loop value is not kept past those points.
        Dim i, j, k As Integer
        ' a holds the byte being decoded and b the quotient of the current step. Both are Byte, so
        ' each subtraction in a cascade has to stay at zero or above. The Integer result of each
        ' division is narrowed back into b on assignment.
        Dim b, a As Byte
        ' c builds multi-bit fields, such as the 3-bit delays and the two arm-delay indexes, out
        ' of the one-bit quotients. It is an Integer, so it can go straight into a SelectedIndex
        ' or a delay field.
        Dim c As Integer
        ' Top address of the chosen bank. It stays 0 until the marker test further down, and every
        ' keyed record afterwards is addressed downward from it.
        Dim addr_steck As Integer


        ' One Try covers the whole load. A failure partway leaves freshly read values next to
        ' older ones, and nothing is rolled back.
        Try

            ' Runs before any read. Fields that the lookups below skip, and strings that are
            ' appended to rather than assigned, start from the state this call leaves.
            set_default()


            ' Names for inputs 0 to 7 sit in adjacent 32-byte slots: vxod_ok at 64*j and vxod_no
            ' at 64*j + 32. For j = 3 those are 192 and 224.
            For j = 0 To 7
                ' Cleared first because the name is built by appending. A name shorter than the
                ' one held before therefore does not keep the old tail.
                vxod_cfg(j).vxod_ok = ""
                ' i is the byte offset inside the 32-byte slot of input j.
                i = 0
                ' Do ... Loop While tests at the bottom, so the first byte of the slot is always
                ' read, even when it is already a terminator.
                Do
                    ' A zero byte or a byte equal to devision ends the name. At most
                    ' TAMPER_KB1_NORMA_EVENT + 1 bytes are read from the slot.
                    a = Config(0 + 2 * j * 32 + i)
                    ' A first byte of 0 or devision leaves the name empty. A slot with no
                    ' terminator at all runs to the read limit. The slot is 32 bytes wide, so the
                    ' reads stay inside it only while TAMPER_KB1_NORMA_EVENT is at most 31.
                    If a = devision Or a = 0 Then
                        ' Setting i to the bound ends the loop, because the i += 1 below pushes it
                        ' past the Loop While test. The terminator itself is not added to the
                        ' name.
                        i = TAMPER_KB1_NORMA_EVENT
                    Else
                        ' Each accepted byte becomes one character. Slot bytes 'D', 'o', 'o', 'r',
                        ' 0 give "Door" after five reads.
                        vxod_cfg(j).vxod_ok = vxod_cfg(j).vxod_ok & Chr(a)
                    End If
                    i += 1
                Loop While i <= TAMPER_KB1_NORMA_EVENT
                ' vxod_no comes from the upper half of the same 64-byte pair as vxod_ok. The two
                ' names of one input therefore never share bytes while the read limit fits in 32.
                vxod_cfg(j).vxod_no = ""
                i = 0
                Do
                    ' (2j + 1) * 32 is the same address as 64j + 32. For j = 7 it is 480, the last
                    ' slot of the block that ends at 511.
                    a = Config(0 + (2 * j + 1) * 32 + i)
                    If a = devision Or a = 0 Then
                        i = TAMPER_KB1_NORMA_EVENT
                    Else
                        vxod_cfg(j).vxod_no = vxod_cfg(j).vxod_no & Chr(a)
                    End If
                    i += 1
                Loop While i <= TAMPER_KB1_NORMA_EVENT
            Next

            ' Further names follow the eight input pairs in fixed 32-byte slots: 1088 and 1120 for
            ' item 9 (ok, no), 1152 for its vxod_low, then 1184 and 1216 for item 8.
            vxod_cfg(9).vxod_ok = ""
            ' Restarts the offset for the next fixed slot. Each of these single reads resets i
            ' itself, because the loop before it left i past the bound.
            i = 0
            Do
                ' Item 9 uses literal addresses rather than a formula in j. Moving any of these
                ' slots means editing the numbers in this section.
                a = Config(1088 + i)
                If a = devision Or a = 0 Then
                    i = TAMPER_KB1_NORMA_EVENT
                Else
                    vxod_cfg(9).vxod_ok = vxod_cfg(9).vxod_ok & Chr(a)
                End If
                i += 1
            Loop While i <= TAMPER_KB1_NORMA_EVENT

            ' Item 9's vxod_no is read from the slot right above its vxod_ok, at 1120.
            vxod_cfg(9).vxod_no = ""
            i = 0
            Do
                ' Same terminator rule as the input names: a zero byte or devision ends the text.
                a = Config(1120 + i)
                If a = devision Or a = 0 Then
                    i = TAMPER_KB1_NORMA_EVENT
                Else
                    vxod_cfg(9).vxod_no = vxod_cfg(9).vxod_no & Chr(a)
                End If
                i += 1
            Loop While i <= TAMPER_KB1_NORMA_EVENT

            ' vxod_low is read only for item 9. No other entry gets a third name slot in this
            ' method.
            vxod_cfg(9).vxod_low = ""
            i = 0
            Do
                ' 1152 is 1088 + 64, the slot right after item 9's vxod_no.
                a = Config(1152 + i)
                If a = devision Or a = 0 Then
                    i = TAMPER_KB1_NORMA_EVENT
                Else
                    vxod_cfg(9).vxod_low = vxod_cfg(9).vxod_low & Chr(a)
                End If
                i += 1
            Loop While i <= TAMPER_KB1_NORMA_EVENT

            ' Item 8 stores vxod_no at the lower address and vxod_ok after it. This is the reverse
            ' of every other pair, so the two reads must not be swapped.
            vxod_cfg(8).vxod_no = ""
            i = 0
            Do
                ' 1184 follows 1152 by 32, so item 9's vxod_low slot and item 8's first slot are
                ' adjacent.
                a = Config(1184 + i)
                If a = devision Or a = 0 Then
                    i = TAMPER_KB1_NORMA_EVENT
                Else
                    vxod_cfg(8).vxod_no = vxod_cfg(8).vxod_no & Chr(a)
                End If
                i += 1
            Loop While i <= TAMPER_KB1_NORMA_EVENT

            ' Read second because item 8's ok name is in the upper slot, at 1216.
            vxod_cfg(8).vxod_ok = ""
            i = 0
            Do
                ' The 32-byte slot starting at 1216 ends at 1247. It is the last of the five fixed
                ' name slots read here.
                a = Config(1216 + i)
                If a = devision Or a = 0 Then
                    i = TAMPER_KB1_NORMA_EVENT
                Else
                    ' Same append rule as the other names. A terminator in the first byte leaves
                    ' vxod_cfg(8).vxod_ok empty.
                    vxod_cfg(8).vxod_ok = vxod_cfg(8).vxod_ok & Chr(a)
                End If
                i += 1
            Loop While i <= TAMPER_KB1_NORMA_EVENT

            ' Sensor names use a 24-byte stride but are read for at most 23 bytes, i from 0 to 22.
            ' Only a zero byte ends them; devision is not a terminator here. For j = 2 the name
            ' starts at TERMO_NAME_START + 48.
            For j = 0 To 7
                ' Cleared before the append loop, so a shorter stored name replaces a longer one
                ' in full.
                termo_cfg(j).name = ""
                i = 0
                Do
                    ' The address is TERMO_NAME_START + 24j + i. Sensor 7 reads TERMO_NAME_START +
                    ' 168 to + 190, so the last byte of each 24-byte stride is never read.
                    a = Config(TERMO_NAME_START + j * 24 + i)
                    ' There is no devision test here, so a byte equal to devision shows up in the
                    ' name as an ordinary character.
                    If a = 0 Then
                        ' Jumping to 22 ends the loop after the increment, the same way as in the
                        ' input names.
                        i = 22
                    Else
                        ' At most 23 characters are appended per sensor, so the name is never
                        ' longer than 23.
                        termo_cfg(j).name = termo_cfg(j).name & Chr(a)
                    End If
                    i += 1
                Loop While i <= 22
            Next

            ' Same 24-byte stride and 23-byte limit for the 16 radio names.
            For j = 0 To 15
                ' The sixteen radio names span RADIO_NAME_START to RADIO_NAME_START + 383. Entry
                ' 15 starts at + 360.
                radio_cfg(j).name = ""
                i = 0
                Do
                    ' Only a zero byte ends a radio name, as with the sensor names.
                    a = Config(RADIO_NAME_START + j * 24 + i)
                    If a = 0 Then
                        i = 22
                    Else
                        ' A stored name with no zero byte in its first 23 bytes keeps all 23
                        ' characters.
                        radio_cfg(j).name = radio_cfg(j).name & Chr(a)
                    End If
                    i += 1
                Loop While i <= 22
            Next


            ' The ID and both PINs below are fixed four-byte fields read with no terminator check.
            ' A zero byte therefore becomes a Chr(0) character inside the text box instead of
            ' ending the text.
            TextBox_ID.Text = ""
            ' Starts the four-byte ID read at offset 0.
            i = 0
            Do
                ' Each append raises TextBox_ID_TextChanged, which checks the new text at once. A
                ' non-digit after the first character is cut off again, and a non-digit first
                ' character turns the box into "0001". ID bytes '1', '2', 0, 0 therefore end as
                ' "12".
                a = Config(DEVICE_ID_ADDRESS_START + i)
                ' Chr maps bytes above 127 through the system ANSI code page, so non-ASCII text
                ' shown here depends on the machine's regional settings.
                TextBox_ID.Text = TextBox_ID.Text & Chr(a)
                i += 1
            Loop While i <= 3

            ' Four characters, same fixed-width rule as the ID.
            TextBox_midalio_kb_code.Text = ""
            ' Starts the four-byte keyboard code read.
            i = 0
            Do
                ' TextBox_midalio_kb_code_TextChanged runs on every append. A later non-digit is
                ' dropped at once. A non-digit first character replaces the text with "1111", and
                ' the next digit makes five characters, which resets it to "1111" again. Stored
                ' digits such as "4321" come through unchanged.
                a = Config(ARM_DISARM_PIN_ADDRESS_START + i)
                TextBox_midalio_kb_code.Text = TextBox_midalio_kb_code.Text & Chr(a)
                i += 1
            Loop While i <= 3

            ' Four characters, same fixed-width rule as the ID.
            TextBox_force_code.Text = ""
            ' Same four-step loop. i stops after 3.
            i = 0
            Do
                ' FORCE_PIN_ADDRESS_START marks four bytes in a row, read from offset 0 to 3 with
                ' no terminator test.
                a = Config(FORCE_PIN_ADDRESS_START + i)
                TextBox_force_code.Text = TextBox_force_code.Text & Chr(a)
                i += 1
            Loop While i <= 3

            ' Bit cascade used throughout this method. Each step divides by the next lower bit
            ' weight, and the quotient b is 1 exactly when that bit is set. When b was 1, the
            ' weight is subtracted before the next division, so the remainder holds only the lower
            ' bits. Flag 7 comes from bit 7 (&H80), and so on down to flag 0 from bit 0. Worked
            ' from the &H4 step with a = 5: 5 \ 4 = 1, so flag 2 is set and a becomes 1. Then 1 \
            ' 2 = 0 clears flag 1, and 1 \ 1 = 1 sets flag 0.
            a = Config(ALARM_SMS_INPUT_ADDRESS_START)
            ' A Byte is at most 255, so 255 \ &H80 is at most 1 and the first test never sees 2.
            b = a \ &H80
            ' b can only be 0 or 1 here, so the Else branch covers exactly a clear bit 7.
            If b = &H1 Then
                ' Bit 7 of the input SMS byte belongs to the highest wired input, index 7.
                vxod_cfg(7).sms = True
            Else
                vxod_cfg(7).sms = False
            End If
            ' The weight is taken off only after a nonzero quotient. With a zero quotient, a is
            ' already below that weight, and subtracting it from a Byte would overflow and throw
            ' into the Catch.
            If b = 0 Then
                ' OWNER8_PHONE_W8 is the divisor of the second step in every cascade of this
                ' method. The following steps read the right bits only while it equals the weight
                ' between &H80 and &H20.
                b = a \ OWNER8_PHONE_W8
            Else
                ' Only runs when a is at least 128, so the result stays between 0 and 127. For a =
                ' 200 it leaves 72 for the next division.
                a -= &H80
                b = a \ OWNER8_PHONE_W8
            End If
            ' b is the quotient by the second weight, taken from what is left after bit 7.
            If b = &H1 Then
                vxod_cfg(6).sms = True
            Else
                vxod_cfg(6).sms = False
            End If
            If b = 0 Then
                b = a \ &H20
            Else
                ' Runs only after a nonzero quotient, so a is at least the weight it subtracts and
                ' the Byte cannot go negative.
                a -= OWNER8_PHONE_W8
                b = a \ &H20
            End If
            If b = &H1 Then
                vxod_cfg(5).sms = True
            Else
                vxod_cfg(5).sms = False
            End If
            If b = 0 Then
                b = a \ &H10
            Else
                ' If a is 44 when it reaches the &H20 step, 44 \ 32 = 1 sets flag 5. Then 44 - 32
                ' = 12 and 12 \ 16 = 0, so vxod_cfg(4).sms is cleared next.
                a -= &H20
                b = a \ &H10
            End If
            If b = &H1 Then
                vxod_cfg(4).sms = True
            Else
                vxod_cfg(4).sms = False
            End If
            If b = 0 Then
                b = a \ &H8
            Else
                ' After bit 4 is removed, a is at most 15. The three steps below then read bits 3
                ' to 0.
                a -= &H10
                b = a \ &H8
            End If
            If b = &H1 Then
                vxod_cfg(3).sms = True
            Else
                vxod_cfg(3).sms = False
            End If
            If b = 0 Then
                b = a \ &H4
            Else
                ' Removes bit 3. From here a is at most 7.
                a -= &H8
                b = a \ &H4
            End If
            If b = &H1 Then
                vxod_cfg(2).sms = True
            Else
                vxod_cfg(2).sms = False
            End If
            If b = 0 Then
                b = a \ &H2
            Else
                a -= &H4
                ' a is below 4 here, so this quotient is bit 1 on its own.
                b = a \ &H2
            End If
            If b = &H1 Then
                vxod_cfg(1).sms = True
            Else
                vxod_cfg(1).sms = False
            End If
            If b = 0 Then
                b = a \ &H1
            Else
                a -= &H2
                ' The last division is by 1, so b is the remaining a, which is 0 or 1 at this
                ' point.
                b = a \ &H1
            End If
            If b = &H1 Then
                vxod_cfg(0).sms = True
            Else
                vxod_cfg(0).sms = False
            End If

            ' Call flags of inputs 0 to 7, bit n to vxod_cfg(n).ring, read with the same cascade.
            a = Config(ALARM_RING_INPUT_ADDRESS_START)
            ' Starts from a fresh byte. None of the subtraction state of the SMS cascade carries
            ' over. A stored 0 gives eight False ring flags and no subtraction at all.
            b = a \ &H80
            If b = &H1 Then
                vxod_cfg(7).ring = True
            Else
                vxod_cfg(7).ring = False
            End If
            If b = 0 Then
                b = a \ OWNER8_PHONE_W8
            Else
                a -= &H80
                ' With a = 255, every step takes the subtracting branch, each subtraction leaves
                ' exactly the lower bits, and all eight ring flags end True.
                b = a \ OWNER8_PHONE_W8
            End If
            If b = &H1 Then
                vxod_cfg(6).ring = True
            Else
                vxod_cfg(6).ring = False
            End If
            If b = 0 Then
                b = a \ &H20
            Else
                a -= OWNER8_PHONE_W8
                b = a \ &H20
            End If
            ' Bit 5 of the ring byte goes to input 5, keeping the bit-n-to-input-n rule.
            If b = &H1 Then
                vxod_cfg(5).ring = True
            Else
                vxod_cfg(5).ring = False
            End If
            If b = 0 Then
                b = a \ &H10
            Else
                a -= &H20
                b = a \ &H10
            End If
            If b = &H1 Then
                vxod_cfg(4).ring = True
            Else
                vxod_cfg(4).ring = False
            End If
            If b = 0 Then
                b = a \ &H8
            Else
                a -= &H10
                ' At the &H8 step with a = 9: 9 \ 8 = 1 sets vxod_cfg(3).ring and a becomes 1. The
                ' &H4 and &H2 steps give 0, and the last one sets vxod_cfg(0).ring.
                b = a \ &H8
            End If
            If b = &H1 Then
                vxod_cfg(3).ring = True
            Else
                vxod_cfg(3).ring = False
            End If
            If b = 0 Then
                b = a \ &H4
            Else
                a -= &H8
                b = a \ &H4
            End If
            If b = &H1 Then
                vxod_cfg(2).ring = True
            Else
                vxod_cfg(2).ring = False
            End If
            If b = 0 Then
                b = a \ &H2
            Else
                a -= &H4
                b = a \ &H2
            End If
            If b = &H1 Then
                vxod_cfg(1).ring = True
            Else
                vxod_cfg(1).ring = False
            End If
            If b = 0 Then
                b = a \ &H1
            Else
                a -= &H2
                ' The remaining a is 0 or 1 and decides vxod_cfg(0).ring directly.
                b = a \ &H1
            End If
            If b = &H1 Then
                vxod_cfg(0).ring = True
            Else
                vxod_cfg(0).ring = False
            End If

            ' Radio sensors 0 to 7 take their SMS flags from this byte. Sensors 8 to 15 use the
            ' byte at 2115.
            a = Config(ALARM_SMS_RF_ADDRESS_START)
            ' Radio entries 0 to 7 keep the wired-input bit order, with bit 7 going to
            ' radio_cfg(7).
            b = a \ &H80
            If b = &H1 Then
                radio_cfg(7).sms = True
            Else
                radio_cfg(7).sms = False
            End If
            If b = 0 Then
                b = a \ OWNER8_PHONE_W8
            Else
                a -= &H80
                ' a is at most 127 here, whichever branch ran.
                b = a \ OWNER8_PHONE_W8
            End If
            If b = &H1 Then
                radio_cfg(6).sms = True
            Else
                radio_cfg(6).sms = False
            End If
            If b = 0 Then
                b = a \ &H20
            Else
                a -= OWNER8_PHONE_W8
                b = a \ &H20
            End If
            If b = &H1 Then
                radio_cfg(5).sms = True
            Else
                radio_cfg(5).sms = False
            End If
            If b = 0 Then
                b = a \ &H10
            Else
                a -= &H20
                ' If a is 0x30 at the &H20 step, it sets radio 5, leaves 16 and then sets radio 4
                ' as well.
                b = a \ &H10
            End If
            If b = &H1 Then
                radio_cfg(4).sms = True
            Else
                radio_cfg(4).sms = False
            End If
            If b = 0 Then
                b = a \ &H8
            Else
                a -= &H10
                b = a \ &H8
            End If
            If b = &H1 Then
                radio_cfg(3).sms = True
            Else
                radio_cfg(3).sms = False
            End If
            If b = 0 Then
                b = a \ &H4
            Else
                a -= &H8
                b = a \ &H4
            End If
            If b = &H1 Then
                radio_cfg(2).sms = True
            Else
                radio_cfg(2).sms = False
            End If
            If b = 0 Then
                b = a \ &H2
            Else
                a -= &H4
                b = a \ &H2
            End If
            If b = &H1 Then
                radio_cfg(1).sms = True
            Else
                radio_cfg(1).sms = False
            End If
            If b = 0 Then
                b = a \ &H1
            Else
                a -= &H2
                ' Bit 0 of this byte decides radio_cfg(0).sms.
                b = a \ &H1
            End If
            If b = &H1 Then
                radio_cfg(0).sms = True
            Else
                radio_cfg(0).sms = False
            End If

            ' Second byte of the radio SMS flags: bit 7 goes to radio 15, down to bit 0 for radio
            ' 8. Bits 4 and 2 go to the entries indexed by IButton_max and devision, so those two
            ' targets follow any change to either constant.
            a = Config(2115)
            ' Bit 7 of the second byte is radio 15. The subtraction below removes it before the
            ' radio 14 test.
            b = a \ &H80
            If b = &H1 Then
                radio_cfg(15).sms = True
            Else
                radio_cfg(15).sms = False
            End If
            If b = 0 Then
                b = a \ OWNER8_PHONE_W8
            Else
                a -= &H80
                ' Same stripping as in the first radio byte. Only the target indexes differ.
                b = a \ OWNER8_PHONE_W8
            End If
            If b = &H1 Then
                radio_cfg(14).sms = True
            Else
                radio_cfg(14).sms = False
            End If
            If b = 0 Then
                b = a \ &H20
            Else
                a -= OWNER8_PHONE_W8
                b = a \ &H20
            End If
            If b = &H1 Then
                radio_cfg(13).sms = True
            Else
                radio_cfg(13).sms = False
            End If
            If b = 0 Then
                b = a \ &H10
            Else
                a -= &H20
                ' Bit 4 of this byte is tested here. Its flag goes to the entry chosen by
                ' IButton_max.
                b = a \ &H10
            End If
            If b = &H1 Then
                radio_cfg(IButton_max).sms = True
            Else
                radio_cfg(IButton_max).sms = False
            End If
            If b = 0 Then
                b = a \ &H8
            Else
                a -= &H10
                b = a \ &H8
            End If
            If b = &H1 Then
                radio_cfg(11).sms = True
            Else
                radio_cfg(11).sms = False
            End If
            If b = 0 Then
                b = a \ &H4
            Else
                a -= &H8
                b = a \ &H4
            End If
            If b = &H1 Then
                radio_cfg(devision).sms = True
            Else
                radio_cfg(devision).sms = False
            End If
            If b = 0 Then
                b = a \ &H2
            Else
                a -= &H4
                b = a \ &H2
            End If
            If b = &H1 Then
                radio_cfg(9).sms = True
            Else
                radio_cfg(9).sms = False
            End If
            If b = 0 Then
                b = a \ &H1
            Else
                a -= &H2
                ' Bit 0 of the second byte always goes to radio_cfg(8).
                b = a \ &H1
            End If
            If b = &H1 Then
                radio_cfg(8).sms = True
            Else
                radio_cfg(8).sms = False
            End If


            ' Call flags for radio sensors 0 to 7. Sensors 8 to 15 use the byte at 2117.
            a = Config(ALARM_RING_RF_ADDRESS_START)
            ' Same bit order as the SMS byte of radios 0 to 7, but writing ring.
            b = a \ &H80
            If b = &H1 Then
                radio_cfg(7).ring = True
            Else
                radio_cfg(7).ring = False
            End If
            If b = 0 Then
                b = a \ OWNER8_PHONE_W8
            Else
                a -= &H80
                ' From here on, a holds bits 6 to 0 only.
                b = a \ OWNER8_PHONE_W8
            End If
            If b = &H1 Then
                radio_cfg(6).ring = True
            Else
                radio_cfg(6).ring = False
            End If
            If b = 0 Then
                b = a \ &H20
            Else
                a -= OWNER8_PHONE_W8
                b = a \ &H20
            End If
            If b = &H1 Then
                radio_cfg(5).ring = True
            Else
                radio_cfg(5).ring = False
            End If
            If b = 0 Then
                b = a \ &H10
            Else
                a -= &H20
                ' With a = 0x18 at the &H10 step: radio 4 and radio 3 ring, and radios 2, 1 and 0
                ' stay off.
                b = a \ &H10
            End If
            If b = &H1 Then
                radio_cfg(4).ring = True
            Else
                radio_cfg(4).ring = False
            End If
            If b = 0 Then
                b = a \ &H8
            Else
                a -= &H10
                b = a \ &H8
            End If
            If b = &H1 Then
                radio_cfg(3).ring = True
            Else
                radio_cfg(3).ring = False
            End If
            If b = 0 Then
                b = a \ &H4
            Else
                a -= &H8
                b = a \ &H4
            End If
            If b = &H1 Then
                radio_cfg(2).ring = True
            Else
                radio_cfg(2).ring = False
            End If
            If b = 0 Then
                b = a \ &H2
            Else
                a -= &H4
                b = a \ &H2
            End If
            If b = &H1 Then
                radio_cfg(1).ring = True
            Else
                radio_cfg(1).ring = False
            End If
            If b = 0 Then
                b = a \ &H1
            Else
                a -= &H2
                ' The final quotient is bit 0, which goes to radio_cfg(0).ring.
                b = a \ &H1
            End If
            If b = &H1 Then
                radio_cfg(0).ring = True
            Else
                radio_cfg(0).ring = False
            End If

            ' Second byte of the radio call flags, mapped like the one at 2115. Bit 4 goes to
            ' IButton_max and bit 2 to devision.
            a = Config(2117)
            ' The upper eight radio ring flags come from this single byte at 2117.
            b = a \ &H80
            If b = &H1 Then
                radio_cfg(15).ring = True
            Else
                radio_cfg(15).ring = False
            End If
            If b = 0 Then
                b = a \ OWNER8_PHONE_W8
            Else
                a -= &H80
                ' Same subtraction guard as the other bytes, so the Byte never goes below zero.
                b = a \ OWNER8_PHONE_W8
            End If
            If b = &H1 Then
                radio_cfg(14).ring = True
            Else
                radio_cfg(14).ring = False
            End If
            If b = 0 Then
                b = a \ &H20
            Else
                a -= OWNER8_PHONE_W8
                b = a \ &H20
            End If
            If b = &H1 Then
                radio_cfg(13).ring = True
            Else
                radio_cfg(13).ring = False
            End If
            If b = 0 Then
                b = a \ &H10
            Else
                a -= &H20
                ' Strips bit 5. Bit 4, tested next, goes to the IButton_max entry.
                b = a \ &H10
            End If
            If b = &H1 Then
                radio_cfg(IButton_max).ring = True
            Else
                radio_cfg(IButton_max).ring = False
            End If
            If b = 0 Then
                b = a \ &H8
            Else
                a -= &H10
                b = a \ &H8
            End If
            If b = &H1 Then
                radio_cfg(11).ring = True
            Else
                radio_cfg(11).ring = False
            End If
            If b = 0 Then
                b = a \ &H4
            Else
                a -= &H8
                b = a \ &H4
            End If
            If b = &H1 Then
                radio_cfg(devision).ring = True
            Else
                radio_cfg(devision).ring = False
            End If
            If b = 0 Then
                b = a \ &H2
            Else
                a -= &H4
                b = a \ &H2
            End If
            If b = &H1 Then
                radio_cfg(9).ring = True
            Else
                radio_cfg(9).ring = False
            End If
            If b = 0 Then
                b = a \ &H1
            Else
                a -= &H2
                ' Bit 0 of 2117 decides radio_cfg(8).ring.
                b = a \ &H1
            End If
            If b = &H1 Then
                radio_cfg(8).ring = True
            Else
                radio_cfg(8).ring = False
            End If

            ' obriv flag for inputs 0 to 7, bit n to vxod_cfg(n).
            a = Config(INPUT_OBRIV_ADDRESS_START)
            ' Eight obriv flags, one per wired input. Inputs 8 and 9 get none from this byte.
            b = a \ &H80
            If b = &H1 Then
                vxod_cfg(7).obriv = True
            Else
                vxod_cfg(7).obriv = False
            End If
            If b = 0 Then
                b = a \ OWNER8_PHONE_W8
            Else
                a -= &H80
                ' At most 127 remains, so the next quotient is bit 6 alone.
                b = a \ OWNER8_PHONE_W8
            End If
            If b = &H1 Then
                vxod_cfg(6).obriv = True
            Else
                vxod_cfg(6).obriv = False
            End If
            If b = 0 Then
                b = a \ &H20
            Else
                a -= OWNER8_PHONE_W8
                b = a \ &H20
            End If
            If b = &H1 Then
                vxod_cfg(5).obriv = True
            Else
                vxod_cfg(5).obriv = False
            End If
            If b = 0 Then
                b = a \ &H10
            Else
                a -= &H20
                ' If a is 0x21 when it reaches this step, bit 5 sets vxod_cfg(5).obriv, and only
                ' bit 0 is left for input 0.
                b = a \ &H10
            End If
            If b = &H1 Then
                vxod_cfg(4).obriv = True
            Else
                vxod_cfg(4).obriv = False
            End If
            If b = 0 Then
                b = a \ &H8
            Else
                a -= &H10
                b = a \ &H8
            End If
            If b = &H1 Then
                vxod_cfg(3).obriv = True
            Else
                vxod_cfg(3).obriv = False
            End If
            If b = 0 Then
                b = a \ &H4
            Else
                a -= &H8
                b = a \ &H4
            End If
            If b = &H1 Then
                vxod_cfg(2).obriv = True
            Else
                vxod_cfg(2).obriv = False
            End If
            If b = 0 Then
                b = a \ &H2
            Else
                a -= &H4
                b = a \ &H2
            End If
            If b = &H1 Then
                vxod_cfg(1).obriv = True
            Else
                vxod_cfg(1).obriv = False
            End If
            If b = 0 Then
                b = a \ &H1
            Else
                a -= &H2
                ' The last quotient gives vxod_cfg(0).obriv.
                b = a \ &H1
            End If
            If b = &H1 Then
                vxod_cfg(0).obriv = True
            Else
                vxod_cfg(0).obriv = False
            End If

            ' Only the two lowest bits of this byte are kept: bit 1 for vxod_cfg(9).ring and bit 0
            ' for vxod_cfg(8).ring. The empty branches for bits 7 to 2 still have to run, because
            ' each step strips its weight before the next division. Without them, bit 1 would be
            ' read from a value that still holds the upper bits.
            a = Config(_RING_ADDRESS_START)
            ' A byte such as 0xFC, with bits 7 to 2 set and bits 1 and 0 clear, leaves both ring
            ' flags of items 9 and 8 False, even though most of its bits are set.
            b = a \ &H80
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ OWNER8_PHONE_W8
            Else
                ' This subtraction has no flag of its own. Its only job is to clear bit 7 for the
                ' later divisions.
                a -= &H80
                b = a \ OWNER8_PHONE_W8
            End If
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ &H20
            Else
                a -= OWNER8_PHONE_W8
                b = a \ &H20
            End If
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ &H10
            Else
                a -= &H20
                b = a \ &H10
            End If
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ &H8
            Else
                a -= &H10
                b = a \ &H8
            End If
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ &H4
            Else
                a -= &H8
                b = a \ &H4
            End If
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ &H2
            Else
                a -= &H4
                b = a \ &H2
            End If
            If b = &H1 Then
                ' When a has come down to 3 by the &H4 step, 3 \ 4 = 0. Then 3 \ 2 = 1 sets this
                ' flag, and the remaining 1 \ 1 = 1 also sets vxod_cfg(8).ring.
                vxod_cfg(9).ring = True
            Else
                vxod_cfg(9).ring = False
            End If
            If b = 0 Then
                b = a \ &H1
            Else
                a -= &H2
                b = a \ &H1
            End If
            If b = &H1 Then
                ' Bit 0 of the ring byte is the only source for vxod_cfg(8).ring in this method.
                vxod_cfg(8).ring = True
            Else
                vxod_cfg(8).ring = False
            End If

            ' Same two-bit layout as the ring byte: bit 1 sets vxod_cfg(9).sms and bit 0 sets
            ' vxod_cfg(8).sms.
            a = Config(_SMS_ADDRESS_START)
            ' Same walk over six unused steps before the two meaningful bits.
            b = a \ &H80
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ OWNER8_PHONE_W8
            Else
                a -= &H80
                b = a \ OWNER8_PHONE_W8
            End If
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ &H20
            Else
                a -= OWNER8_PHONE_W8
                b = a \ &H20
            End If
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ &H10
            Else
                a -= &H20
                b = a \ &H10
            End If
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ &H8
            Else
                a -= &H10
                b = a \ &H8
            End If
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ &H4
            Else
                a -= &H8
                b = a \ &H4
            End If
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ &H2
            Else
                a -= &H4
                b = a \ &H2
            End If
            If b = &H1 Then
                ' Bit 1 decides vxod_cfg(9).sms. A byte of 2 sets this flag and leaves
                ' vxod_cfg(8).sms False.
                vxod_cfg(9).sms = True
            Else
                vxod_cfg(9).sms = False
            End If
            If b = 0 Then
                b = a \ &H1
            Else
                a -= &H2
                b = a \ &H1
            End If
            If b = &H1 Then
                ' Bit 0 decides vxod_cfg(8).sms. A byte of 1 sets only this flag.
                vxod_cfg(8).sms = True
            Else
                vxod_cfg(8).sms = False
            End If

            ' Same two-bit layout: bit 1 sets vxod_cfg(9)._24h and bit 0 sets vxod_cfg(8)._24h.
            a = Config(_24H_ADDRESS_START)
            ' A third byte in the same two-bit layout, used for the all-day flags of items 9 and
            ' 8.
            b = a \ &H80
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ OWNER8_PHONE_W8
            Else
                a -= &H80
                b = a \ OWNER8_PHONE_W8
            End If
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ &H20
            Else
                a -= OWNER8_PHONE_W8
                b = a \ &H20
            End If
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ &H10
            Else
                a -= &H20
                b = a \ &H10
            End If
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ &H8
            Else
                a -= &H10
                b = a \ &H8
            End If
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ &H4
            Else
                a -= &H8
                b = a \ &H4
            End If
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ &H2
            Else
                a -= &H4
                b = a \ &H2
            End If
            If b = &H1 Then
                ' Items 9 and 8 take _24h from this byte. Inputs 0 to 7 take it from their
                ' parameter records much further down.
                vxod_cfg(9)._24h = True
            Else
                vxod_cfg(9)._24h = False
            End If
            If b = 0 Then
                b = a \ &H1
            Else
                a -= &H2
                b = a \ &H1
            End If
            If b = &H1 Then
                ' Bit 0 gives vxod_cfg(8)._24h.
                vxod_cfg(8)._24h = True
            Else
                vxod_cfg(8)._24h = False
            End If



            ' kz_obriv_24h flag for inputs 0 to 7, bit n to vxod_cfg(n).
            a = Config(KZ_OBRIV_24H_ADDRESS_START)
            ' Bit n of this byte sets vxod_cfg(n).kz_obriv_24h for inputs 0 to 7. The checkbox
            ' handler in the other file writes the same field, one input at a time.
            b = a \ &H80
            If b = &H1 Then
                vxod_cfg(7).kz_obriv_24h = True
            Else
                vxod_cfg(7).kz_obriv_24h = False
            End If
            If b = 0 Then
                b = a \ OWNER8_PHONE_W8
            Else
                a -= &H80
                ' Removes bit 7 before the input 6 test.
                b = a \ OWNER8_PHONE_W8
            End If
            If b = &H1 Then
                vxod_cfg(6).kz_obriv_24h = True
            Else
                vxod_cfg(6).kz_obriv_24h = False
            End If
            If b = 0 Then
                b = a \ &H20
            Else
                a -= OWNER8_PHONE_W8
                b = a \ &H20
            End If
            If b = &H1 Then
                vxod_cfg(5).kz_obriv_24h = True
            Else
                vxod_cfg(5).kz_obriv_24h = False
            End If
            If b = 0 Then
                b = a \ &H10
            Else
                a -= &H20
                ' After bits 7 to 5 are removed, a is at most 31.
                b = a \ &H10
            End If
            If b = &H1 Then
                vxod_cfg(4).kz_obriv_24h = True
            Else
                vxod_cfg(4).kz_obriv_24h = False
            End If
            If b = 0 Then
                b = a \ &H8
            Else
                a -= &H10
                b = a \ &H8
            End If
            If b = &H1 Then
                vxod_cfg(3).kz_obriv_24h = True
            Else
                vxod_cfg(3).kz_obriv_24h = False
            End If
            If b = 0 Then
                b = a \ &H4
            Else
                a -= &H8
                b = a \ &H4
            End If
            If b = &H1 Then
                vxod_cfg(2).kz_obriv_24h = True
            Else
                vxod_cfg(2).kz_obriv_24h = False
            End If
            If b = 0 Then
                b = a \ &H2
            Else
                a -= &H4
                b = a \ &H2
            End If
            If b = &H1 Then
                vxod_cfg(1).kz_obriv_24h = True
            Else
                vxod_cfg(1).kz_obriv_24h = False
            End If
            If b = 0 Then
                b = a \ &H1
            Else
                a -= &H2
                ' Bit 0 of the byte sets vxod_cfg(0).kz_obriv_24h.
                b = a \ &H1
            End If
            If b = &H1 Then
                vxod_cfg(0).kz_obriv_24h = True
            Else
                vxod_cfg(0).kz_obriv_24h = False
            End If


            ' Only the low five bits are shown, as a string of '0' and '1' from bit 4 down to bit
            ' 0. Low bits 10011 give "10011". Bits 7 to 5 are read only so that they are cleared
            ' from a before bit 4 is tested.
            a = Config(SOCKET_CODE_ADDRESS_START)
            ' Emptied first, because every bit below appends one character. Exactly five
            ' characters result.
            TextBox_tx_code.Text = ""
            ' The three high steps only clear their bits. They add nothing to TextBox_tx_code.
            b = a \ &H80
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ OWNER8_PHONE_W8
            Else
                ' For a = 0x9F, this leaves 0x1F, so the five characters become "11111".
                a -= &H80
                b = a \ OWNER8_PHONE_W8
            End If
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ &H20
            Else
                a -= OWNER8_PHONE_W8
                b = a \ &H20
            End If
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ &H10
            Else
                a -= &H20
                b = a \ &H10
            End If
            ' Bit 4 is the first character, so the text reads from the most significant of the
            ' five bits. Low bits 00101 give "00101".
            If b = &H1 Then
                ' TextBox_tx_code_TextChanged runs after each append. Only '0' and '1' are added,
                ' and never more than five, so the handler leaves the text as built.
                TextBox_tx_code.Text = TextBox_tx_code.Text & "1"
            Else
                TextBox_tx_code.Text = TextBox_tx_code.Text & "0"
            End If
            If b = 0 Then
                b = a \ &H8
            Else
                a -= &H10
                b = a \ &H8
            End If
            ' Second character, from bit 3.
            If b = &H1 Then
                TextBox_tx_code.Text = TextBox_tx_code.Text & "1"
            Else
                TextBox_tx_code.Text = TextBox_tx_code.Text & "0"
            End If
            If b = 0 Then
                b = a \ &H4
            Else
                a -= &H8
                b = a \ &H4
            End If
            If b = &H1 Then
                TextBox_tx_code.Text = TextBox_tx_code.Text & "1"
            Else
                TextBox_tx_code.Text = TextBox_tx_code.Text & "0"
            End If
            If b = 0 Then
                b = a \ &H2
            Else
                a -= &H4
                b = a \ &H2
            End If
            If b = &H1 Then
                TextBox_tx_code.Text = TextBox_tx_code.Text & "1"
            Else
                TextBox_tx_code.Text = TextBox_tx_code.Text & "0"
            End If
            If b = 0 Then
                b = a \ &H1
            Else
                a -= &H2
                b = a \ &H1
            End If
            ' Fifth and last character, from bit 0. The text now has its fixed length of five.
            If b = &H1 Then
                TextBox_tx_code.Text = TextBox_tx_code.Text & "1"
            Else
                TextBox_tx_code.Text = TextBox_tx_code.Text & "0"
            End If


            ' kz flag for inputs 0 to 7, bit n to vxod_cfg(n).
            a = Config(INPUT_KZ_ADDRESS_START)
            ' kz flags for inputs 0 to 7, in the same bit order as the obriv byte above.
            b = a \ &H80
            If b = &H1 Then
                vxod_cfg(7).kz = True
            Else
                vxod_cfg(7).kz = False
            End If
            If b = 0 Then
                b = a \ OWNER8_PHONE_W8
            Else
                a -= &H80
                ' Only reached when bit 7 is set, so a is at least 128 before the subtraction.
                b = a \ OWNER8_PHONE_W8
            End If
            If b = &H1 Then
                vxod_cfg(6).kz = True
            Else
                vxod_cfg(6).kz = False
            End If
            If b = 0 Then
                b = a \ &H20
            Else
                a -= OWNER8_PHONE_W8
                b = a \ &H20
            End If
            If b = &H1 Then
                vxod_cfg(5).kz = True
            Else
                vxod_cfg(5).kz = False
            End If
            If b = 0 Then
                b = a \ &H10
            Else
                a -= &H20
                ' With a = 0x14 here: 20 \ 16 = 1 sets kz of input 4. Then 4 \ 8 = 0 clears input
                ' 3, and 4 \ 4 = 1 sets input 2.
                b = a \ &H10
            End If
            If b = &H1 Then
                vxod_cfg(4).kz = True
            Else
                vxod_cfg(4).kz = False
            End If
            If b = 0 Then
                b = a \ &H8
            Else
                a -= &H10
                b = a \ &H8
            End If
            If b = &H1 Then
                vxod_cfg(3).kz = True
            Else
                vxod_cfg(3).kz = False
            End If
            If b = 0 Then
                b = a \ &H4
            Else
                a -= &H8
                b = a \ &H4
            End If
            If b = &H1 Then
                vxod_cfg(2).kz = True
            Else
                vxod_cfg(2).kz = False
            End If
            If b = 0 Then
                b = a \ &H2
            Else
                a -= &H4
                b = a \ &H2
            End If
            If b = &H1 Then
                vxod_cfg(1).kz = True
            Else
                vxod_cfg(1).kz = False
            End If
            If b = 0 Then
                b = a \ &H1
            Else
                a -= &H2
                ' Bit 0 gives vxod_cfg(0).kz.
                b = a \ &H1
            End If
            If b = &H1 Then
                vxod_cfg(0).kz = True
            Else
                vxod_cfg(0).kz = False
            End If


            ' Per-owner timeout flags: bit n sets owner_cfg(n).timeout for owners 0 to 7.
            a = Config(NO_TIMEOUT_ADDRESS_START)
            ' Owner flags use the same layout as the input bytes: bit 7 for owner 7 down to bit 0
            ' for owner 0.
            b = a \ &H80
            If b = &H1 Then
                owner_cfg(7).timeout = True
            Else
                owner_cfg(7).timeout = False
            End If
            If b = 0 Then
                b = a \ OWNER8_PHONE_W8
            Else
                a -= &H80
                ' a has lost bit 7 when the Else branch ran. In the Then branch it was already
                ' below 128.
                b = a \ OWNER8_PHONE_W8
            End If
            If b = &H1 Then
                owner_cfg(6).timeout = True
            Else
                owner_cfg(6).timeout = False
            End If
            If b = 0 Then
                b = a \ &H20
            Else
                a -= OWNER8_PHONE_W8
                b = a \ &H20
            End If
            If b = &H1 Then
                owner_cfg(5).timeout = True
            Else
                owner_cfg(5).timeout = False
            End If
            If b = 0 Then
                b = a \ &H10
            Else
                a -= &H20
                ' If a is 0x0F here, owners 4 to 7 keep whatever the steps above decided, and
                ' owners 3 to 0 all get timeout True.
                b = a \ &H10
            End If
            If b = &H1 Then
                owner_cfg(4).timeout = True
            Else
                owner_cfg(4).timeout = False
            End If
            If b = 0 Then
                b = a \ &H8
            Else
                a -= &H10
                b = a \ &H8
            End If
            If b = &H1 Then
                owner_cfg(3).timeout = True
            Else
                owner_cfg(3).timeout = False
            End If
            If b = 0 Then
                b = a \ &H4
            Else
                a -= &H8
                b = a \ &H4
            End If
            If b = &H1 Then
                owner_cfg(2).timeout = True
            Else
                owner_cfg(2).timeout = False
            End If
            If b = 0 Then
                b = a \ &H2
            Else
                a -= &H4
                b = a \ &H2
            End If
            If b = &H1 Then
                owner_cfg(1).timeout = True
            Else
                owner_cfg(1).timeout = False
            End If
            If b = 0 Then
                b = a \ &H1
            Else
                a -= &H2
                ' Bit 0 decides owner_cfg(0).timeout.
                b = a \ &H1
            End If
            If b = &H1 Then
                owner_cfg(0).timeout = True
            Else
                owner_cfg(0).timeout = False
            End If

            ' Per-owner output flags, bit n to owner_cfg(n).output.
            a = Config(OUTPUT_BY_CALL_ADDRESS_START)
            ' Eight output flags, one per owner, from OUTPUT_BY_CALL_ADDRESS_START.
            b = a \ &H80
            If b = &H1 Then
                owner_cfg(7).output = True
            Else
                owner_cfg(7).output = False
            End If
            If b = 0 Then
                b = a \ OWNER8_PHONE_W8
            Else
                a -= &H80
                ' Removes bit 7 before owner 6 is tested.
                b = a \ OWNER8_PHONE_W8
            End If
            If b = &H1 Then
                owner_cfg(6).output = True
            Else
                owner_cfg(6).output = False
            End If
            If b = 0 Then
                b = a \ &H20
            Else
                a -= OWNER8_PHONE_W8
                b = a \ &H20
            End If
            If b = &H1 Then
                owner_cfg(5).output = True
            Else
                owner_cfg(5).output = False
            End If
            If b = 0 Then
                b = a \ &H10
            Else
                a -= &H20
                ' At the &H10 step a is at most 31. A value of 16 sets owner_cfg(4).output and
                ' leaves zero for owners 3 to 0.
                b = a \ &H10
            End If
            If b = &H1 Then
                owner_cfg(4).output = True
            Else
                owner_cfg(4).output = False
            End If
            If b = 0 Then
                b = a \ &H8
            Else
                a -= &H10
                b = a \ &H8
            End If
            If b = &H1 Then
                owner_cfg(3).output = True
            Else
                owner_cfg(3).output = False
            End If
            If b = 0 Then
                b = a \ &H4
            Else
                a -= &H8
                b = a \ &H4
            End If
            If b = &H1 Then
                owner_cfg(2).output = True
            Else
                owner_cfg(2).output = False
            End If
            If b = 0 Then
                b = a \ &H2
            Else
                a -= &H4
                b = a \ &H2
            End If
            If b = &H1 Then
                owner_cfg(1).output = True
            Else
                owner_cfg(1).output = False
            End If
            If b = 0 Then
                b = a \ &H1
            Else
                a -= &H2
                ' Removes bit 1, leaving bit 0 for owner 0.
                b = a \ &H1
            End If
            If b = &H1 Then
                owner_cfg(0).output = True
            Else
                owner_cfg(0).output = False
            End If

            ' Output inversion, bit n to vyxod_cfg(n).invert for outputs 0 to 7.
            a = Config(OUTPUT_INVERT_ADDRESS_START)
            ' Inversion flags for outputs 0 to 7.
            b = a \ &H80
            If b = &H1 Then
                vyxod_cfg(7).invert = True
            Else
                vyxod_cfg(7).invert = False
            End If
            If b = 0 Then
                b = a \ OWNER8_PHONE_W8
            Else
                a -= &H80
                ' From this point on, the remainder holds the bits of outputs 6 to 0.
                b = a \ OWNER8_PHONE_W8
            End If
            If b = &H1 Then
                vyxod_cfg(6).invert = True
            Else
                vyxod_cfg(6).invert = False
            End If
            If b = 0 Then
                b = a \ &H20
            Else
                a -= OWNER8_PHONE_W8
                b = a \ &H20
            End If
            If b = &H1 Then
                vyxod_cfg(5).invert = True
            Else
                vyxod_cfg(5).invert = False
            End If
            If b = 0 Then
                b = a \ &H10
            Else
                a -= &H20
                ' If a is 0x22 at the &H20 step, outputs 5 and 1 are inverted, and 4, 3, 2 and 0
                ' are not.
                b = a \ &H10
            End If
            If b = &H1 Then
                vyxod_cfg(4).invert = True
            Else
                vyxod_cfg(4).invert = False
            End If
            If b = 0 Then
                b = a \ &H8
            Else
                a -= &H10
                b = a \ &H8
            End If
            If b = &H1 Then
                vyxod_cfg(3).invert = True
            Else
                vyxod_cfg(3).invert = False
            End If
            If b = 0 Then
                b = a \ &H4
            Else
                a -= &H8
                b = a \ &H4
            End If
            If b = &H1 Then
                vyxod_cfg(2).invert = True
            Else
                vyxod_cfg(2).invert = False
            End If
            If b = 0 Then
                b = a \ &H2
            Else
                a -= &H4
                b = a \ &H2
            End If
            If b = &H1 Then
                vyxod_cfg(1).invert = True
            Else
                vyxod_cfg(1).invert = False
            End If
            If b = 0 Then
                b = a \ &H1
            Else
                a -= &H2
                ' Bit 0 decides vyxod_cfg(0).invert.
                b = a \ &H1
            End If
            If b = &H1 Then
                vyxod_cfg(0).invert = True
            Else
                vyxod_cfg(0).invert = False
            End If

            ' Per-owner arm callback flags, bit n to owner_cfg(n).arm_callback.
            a = Config(ARM_CALLBACK_ADDRESS_START)
            ' arm_callback flags for owners 0 to 7.
            b = a \ &H80
            If b = &H1 Then
                owner_cfg(7).arm_callback = True
            Else
                owner_cfg(7).arm_callback = False
            End If
            If b = 0 Then
                b = a \ OWNER8_PHONE_W8
            Else
                a -= &H80
                ' Removes bit 7 when it was set, so this quotient is bit 6.
                b = a \ OWNER8_PHONE_W8
            End If
            If b = &H1 Then
                owner_cfg(6).arm_callback = True
            Else
                owner_cfg(6).arm_callback = False
            End If
            If b = 0 Then
                b = a \ &H20
            Else
                a -= OWNER8_PHONE_W8
                b = a \ &H20
            End If
            If b = &H1 Then
                owner_cfg(5).arm_callback = True
            Else
                owner_cfg(5).arm_callback = False
            End If
            If b = 0 Then
                b = a \ &H10
            Else
                a -= &H20
                ' At the &H10 step with a = 31, owners 4, 3, 2, 1 and 0 all get arm_callback True.
                b = a \ &H10
            End If
            If b = &H1 Then
                owner_cfg(4).arm_callback = True
            Else
                owner_cfg(4).arm_callback = False
            End If
            If b = 0 Then
                b = a \ &H8
            Else
                a -= &H10
                b = a \ &H8
            End If
            If b = &H1 Then
                owner_cfg(3).arm_callback = True
            Else
                owner_cfg(3).arm_callback = False
            End If
            If b = 0 Then
                b = a \ &H4
            Else
                a -= &H8
                b = a \ &H4
            End If
            If b = &H1 Then
                owner_cfg(2).arm_callback = True
            Else
                owner_cfg(2).arm_callback = False
            End If
            If b = 0 Then
                b = a \ &H2
            Else
                a -= &H4
                b = a \ &H2
            End If
            If b = &H1 Then
                owner_cfg(1).arm_callback = True
            Else
                owner_cfg(1).arm_callback = False
            End If
            If b = 0 Then
                b = a \ &H1
            Else
                a -= &H2
                ' Bit 0 gives owner_cfg(0).arm_callback.
                b = a \ &H1
            End If
            If b = &H1 Then
                owner_cfg(0).arm_callback = True
            Else
                owner_cfg(0).arm_callback = False
            End If

            ' The raw byte is shown as its decimal value, 0 to 255. The assignment of a number to
            ' Text relies on implicit conversion, so it compiles only with Option Strict off.
            TextBox_jumming_beep.Text = Config(JAMMING_BEEP_ADDRESS_START)

            ' Per-owner jamming SMS flags, bit n to owner_cfg(n).sms_jumming.
            a = Config(GSM_JAMMING_SMS_ADDRESS_START)
            ' Jamming notice flags per owner. The single jamming beep byte above is a separate
            ' setting.
            b = a \ &H80
            If b = &H1 Then
                owner_cfg(7).sms_jumming = True
            Else
                owner_cfg(7).sms_jumming = False
            End If
            If b = 0 Then
                b = a \ OWNER8_PHONE_W8
            Else
                a -= &H80
                ' Same stripping of bit 7 as in every owner byte.
                b = a \ OWNER8_PHONE_W8
            End If
            If b = &H1 Then
                owner_cfg(6).sms_jumming = True
            Else
                owner_cfg(6).sms_jumming = False
            End If
            If b = 0 Then
                b = a \ &H20
            Else
                a -= OWNER8_PHONE_W8
                b = a \ &H20
            End If
            If b = &H1 Then
                owner_cfg(5).sms_jumming = True
            Else
                owner_cfg(5).sms_jumming = False
            End If
            If b = 0 Then
                b = a \ &H10
            Else
                a -= &H20
                ' With a = 0x11 at the &H10 step: owner 4 and owner 0 get sms_jumming, and owners
                ' 3 to 1 do not.
                b = a \ &H10
            End If
            If b = &H1 Then
                owner_cfg(4).sms_jumming = True
            Else
                owner_cfg(4).sms_jumming = False
            End If
            If b = 0 Then
                b = a \ &H8
            Else
                a -= &H10
                b = a \ &H8
            End If
            If b = &H1 Then
                owner_cfg(3).sms_jumming = True
            Else
                owner_cfg(3).sms_jumming = False
            End If
            If b = 0 Then
                b = a \ &H4
            Else
                a -= &H8
                b = a \ &H4
            End If
            If b = &H1 Then
                owner_cfg(2).sms_jumming = True
            Else
                owner_cfg(2).sms_jumming = False
            End If
            If b = 0 Then
                b = a \ &H2
            Else
                a -= &H4
                b = a \ &H2
            End If
            If b = &H1 Then
                owner_cfg(1).sms_jumming = True
            Else
                owner_cfg(1).sms_jumming = False
            End If
            If b = 0 Then
                b = a \ &H1
            Else
                a -= &H2
                ' Bit 0 decides owner_cfg(0).sms_jumming.
                b = a \ &H1
            End If
            If b = &H1 Then
                owner_cfg(0).sms_jumming = True
            Else
                owner_cfg(0).sms_jumming = False
            End If

            ' Per-owner fraud SMS flags, bit n to owner_cfg(n).sms_fraud.
            a = Config(FRAUD_SMS_ADDRESS_START)
            ' Fraud notice flags per owner, same layout.
            b = a \ &H80
            If b = &H1 Then
                owner_cfg(7).sms_fraud = True
            Else
                owner_cfg(7).sms_fraud = False
            End If
            If b = 0 Then
                b = a \ OWNER8_PHONE_W8
            Else
                a -= &H80
                ' The quotient after removing bit 7 is bit 6, for owner 6.
                b = a \ OWNER8_PHONE_W8
            End If
            If b = &H1 Then
                owner_cfg(6).sms_fraud = True
            Else
                owner_cfg(6).sms_fraud = False
            End If
            If b = 0 Then
                b = a \ &H20
            Else
                a -= OWNER8_PHONE_W8
                b = a \ &H20
            End If
            If b = &H1 Then
                owner_cfg(5).sms_fraud = True
            Else
                owner_cfg(5).sms_fraud = False
            End If
            If b = 0 Then
                b = a \ &H10
            Else
                a -= &H20
                ' If a is 0x08 here, only owner 3 gets sms_fraud among owners 4 to 0.
                b = a \ &H10
            End If
            If b = &H1 Then
                owner_cfg(4).sms_fraud = True
            Else
                owner_cfg(4).sms_fraud = False
            End If
            If b = 0 Then
                b = a \ &H8
            Else
                a -= &H10
                b = a \ &H8
            End If
            If b = &H1 Then
                owner_cfg(3).sms_fraud = True
            Else
                owner_cfg(3).sms_fraud = False
            End If
            If b = 0 Then
                b = a \ &H4
            Else
                a -= &H8
                b = a \ &H4
            End If
            If b = &H1 Then
                owner_cfg(2).sms_fraud = True
            Else
                owner_cfg(2).sms_fraud = False
            End If
            If b = 0 Then
                b = a \ &H2
            Else
                a -= &H4
                b = a \ &H2
            End If
            If b = &H1 Then
                owner_cfg(1).sms_fraud = True
            Else
                owner_cfg(1).sms_fraud = False
            End If
            If b = 0 Then
                b = a \ &H1
            Else
                a -= &H2
                ' Bit 0 gives owner_cfg(0).sms_fraud.
                b = a \ &H1
            End If
            If b = &H1 Then
                owner_cfg(0).sms_fraud = True
            Else
                owner_cfg(0).sms_fraud = False
            End If

            ' The stored byte is used directly as the list index. A value at or past the item
            ' count throws ArgumentOutOfRangeException. The Catch then shows the message, and
            ' nothing after this line is loaded.
            ComboBox_protocol.SelectedIndex = Config(GPRS_PROTOCOL_ADDRESS_START)
            ' Same direct index rule: a byte past the last item stops the whole load.
            ComboBox_oxr_vxod_type.SelectedIndex = Config(OXR_INPUT_TYPE_ADDRESS_START)


            ' One byte per radio sensor, copied with no sign conversion, unlike the temperature
            ' limits read from the records.
            For j = 0 To 15
                ' Sixteen consecutive bytes from RF_TERMO_HYST_ADDRESS_START. Widening from Byte
                ' keeps each value in 0 to 255.
                radio_cfg(j).hyst = Config(RF_TERMO_HYST_ADDRESS_START + j)
            Next

            ' One hysteresis byte per wired sensor, copied as stored.
            For j = 0 To 7
                ' Eight consecutive bytes for the wired sensors, also 0 to 255 with no sign
                ' handling.
                termo_cfg(j).hyst = Config(DS1820_HYST_ADDRESS_START + j)
            Next

            ' One mode byte per output, copied as stored.
            For j = 0 To 7
                ' The output mode is kept as the raw byte in func. Nothing here checks it against
                ' a list of modes.
                vyxod_cfg(j).func = Config(OUTPUT_MODE_ADDRESS_START + j)
            Next

            ' Only bit 0 of this byte drives the check box. The upper steps run only to strip
            ' their bits.
            a = Config(SMS_NOT_OWNER_DENIED_ADDRESS_START)
            ' Once the cascade has stripped the upper bits, any even byte leaves the box unchecked
            ' and any odd byte checks it.
            b = a \ &H80
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ OWNER8_PHONE_W8
            Else
                a -= &H80
                b = a \ OWNER8_PHONE_W8
            End If
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ &H20
            Else
                a -= OWNER8_PHONE_W8
                b = a \ &H20
            End If
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ &H10
            Else
                a -= &H20
                b = a \ &H10
            End If
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ &H8
            Else
                a -= &H10
                b = a \ &H8
            End If
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ &H4
            Else
                a -= &H8
                b = a \ &H4
            End If
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ &H2
            Else
                a -= &H4
                b = a \ &H2
            End If
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ &H1
            Else
                a -= &H2
                b = a \ &H1
            End If
            If b = &H1 Then
                ' Bit 0 set checks the box. 0x01 and 0xFF both give True.
                CheckBox_sms_not_owner_denied.Checked = True
            Else
                CheckBox_sms_not_owner_denied.Checked = False
            End If

            ' Same layout as the SMS byte above: only bit 0 is shown.
            a = Config(DTMF_NOT_OWNER_DENIED_ADDRESS_START)
            ' Same one-bit read for the DTMF setting.
            b = a \ &H80
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ OWNER8_PHONE_W8
            Else
                a -= &H80
                b = a \ OWNER8_PHONE_W8
            End If
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ &H20
            Else
                a -= OWNER8_PHONE_W8
                b = a \ &H20
            End If
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ &H10
            Else
                a -= &H20
                b = a \ &H10
            End If
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ &H8
            Else
                a -= &H10
                b = a \ &H8
            End If
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ &H4
            Else
                a -= &H8
                b = a \ &H4
            End If
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ &H2
            Else
                a -= &H4
                b = a \ &H2
            End If
            If b = &H1 Then
            Else
            End If
            If b = 0 Then
                b = a \ &H1
            Else
                a -= &H2
                b = a \ &H1
            End If
            If b = &H1 Then
                ' Checked follows bit 0 of the DTMF byte alone.
                CheckBox_dtmf_not_owner_denied.Checked = True
            Else
                CheckBox_dtmf_not_owner_denied.Checked = False
            End If

            ' Bit n sets CheckBox_KB_group(n + 1), so bit 0 is group 1 and bit 7 is group 8.
            a = Config(KB_MIDALIO_GROUP_ADDRESS_START)
            ' Group flags go straight into eight check boxes here, with no copy in a cfg table.
            b = a \ &H80
            If b = &H1 Then
                ' Bit 7 is group 8, the highest of the eight boxes.
                CheckBox_KB_group8.Checked = True
            Else
                CheckBox_KB_group8.Checked = False
            End If
            If b = 0 Then
                b = a \ OWNER8_PHONE_W8
            Else
                a -= &H80
                b = a \ OWNER8_PHONE_W8
            End If
            If b = &H1 Then
                CheckBox_KB_group7.Checked = True
            Else
                CheckBox_KB_group7.Checked = False
            End If
            If b = 0 Then
                b = a \ &H20
            Else
                a -= OWNER8_PHONE_W8
                b = a \ &H20
            End If
            If b = &H1 Then
                CheckBox_KB_group6.Checked = True
            Else
                CheckBox_KB_group6.Checked = False
            End If
            If b = 0 Then
                b = a \ &H10
            Else
                a -= &H20
                b = a \ &H10
            End If
            If b = &H1 Then
                CheckBox_KB_group5.Checked = True
            Else
                CheckBox_KB_group5.Checked = False
            End If
            If b = 0 Then
                b = a \ &H8
            Else
                a -= &H10
                b = a \ &H8
            End If
            If b = &H1 Then
                CheckBox_KB_group4.Checked = True
            Else
                CheckBox_KB_group4.Checked = False
            End If
            If b = 0 Then
                b = a \ &H4
            Else
                a -= &H8
                b = a \ &H4
            End If
            If b = &H1 Then
                CheckBox_KB_group3.Checked = True
            Else
                CheckBox_KB_group3.Checked = False
            End If
            If b = 0 Then
                b = a \ &H2
            Else
                a -= &H4
                b = a \ &H2
            End If
            If b = &H1 Then
                CheckBox_KB_group2.Checked = True
            Else
                CheckBox_KB_group2.Checked = False
            End If
            If b = 0 Then
                b = a \ &H1
            Else
                a -= &H2
                b = a \ &H1
            End If
            If b = &H1 Then
                CheckBox_KB_group1.Checked = True
            Else
                ' Bit 0 clear unchecks group 1. A byte of 0xFE checks groups 2 to 8 and leaves
                ' group 1 unchecked.
                CheckBox_KB_group1.Checked = False
            End If

            ' This byte fills the CheckBox_input_group boxes, with bit 0 to group 1.
            a = Config(KB_GROUP_ADDRESS_START)
            b = a \ &H80
            If b = &H1 Then
                ' Same mapping as the keyboard groups: bit 7 checks group 8.
                CheckBox_input_group8.Checked = True
            Else
                CheckBox_input_group8.Checked = False
            End If
            If b = 0 Then
                b = a \ OWNER8_PHONE_W8
            Else
                a -= &H80
                b = a \ OWNER8_PHONE_W8
            End If
            If b = &H1 Then
                CheckBox_input_group7.Checked = True
            Else
                CheckBox_input_group7.Checked = False
            End If
            If b = 0 Then
                b = a \ &H20
            Else
                a -= OWNER8_PHONE_W8
                b = a \ &H20
            End If
            If b = &H1 Then
                CheckBox_input_group6.Checked = True
            Else
                CheckBox_input_group6.Checked = False
            End If
            If b = 0 Then
                b = a \ &H10
            Else
                a -= &H20
                b = a \ &H10
            End If
            If b = &H1 Then
                CheckBox_input_group5.Checked = True
            Else
                CheckBox_input_group5.Checked = False
            End If
            If b = 0 Then
                b = a \ &H8
            Else
                a -= &H10
                b = a \ &H8
            End If
            If b = &H1 Then
                CheckBox_input_group4.Checked = True
            Else
                CheckBox_input_group4.Checked = False
            End If
            If b = 0 Then
                b = a \ &H4
            Else
                a -= &H8
                b = a \ &H4
            End If
            If b = &H1 Then
                CheckBox_input_group3.Checked = True
            Else
                CheckBox_input_group3.Checked = False
            End If
            If b = 0 Then
                b = a \ &H2
            Else
                a -= &H4
                b = a \ &H2
            End If
            If b = &H1 Then
                CheckBox_input_group2.Checked = True
            Else
                CheckBox_input_group2.Checked = False
            End If
            If b = 0 Then
                b = a \ &H1
            Else
                a -= &H2
                b = a \ &H1
            End If
            If b = &H1 Then
                CheckBox_input_group1.Checked = True
            Else
                ' Bit 0 decides CheckBox_input_group1.
                CheckBox_input_group1.Checked = False
            End If


            ' Per-owner SMS deny flags, bit n to owner_cfg(n).sms_denied.
            a = Config(SMS_OWNER_DENIED_ADDRESS_START)
            ' Per-owner SMS deny flags. The not-owner setting above is a separate single bit.
            b = a \ &H80
            If b = &H1 Then
                owner_cfg(7).sms_denied = True
            Else
                owner_cfg(7).sms_denied = False
            End If
            If b = 0 Then
                b = a \ OWNER8_PHONE_W8
            Else
                a -= &H80
                ' Bit 6 of the deny byte, for owner 6.
                b = a \ OWNER8_PHONE_W8
            End If
            If b = &H1 Then
                owner_cfg(6).sms_denied = True
            Else
                owner_cfg(6).sms_denied = False
            End If
            If b = 0 Then
                b = a \ &H20
            Else
                a -= OWNER8_PHONE_W8
                b = a \ &H20
            End If
            If b = &H1 Then
                owner_cfg(5).sms_denied = True
            Else
                owner_cfg(5).sms_denied = False
            End If
            If b = 0 Then
                b = a \ &H10
            Else
                a -= &H20
                ' If a is 0x1C at the &H10 step, owners 4, 3 and 2 are denied and owners 1 and 0
                ' are not.
                b = a \ &H10
            End If
            If b = &H1 Then
                owner_cfg(4).sms_denied = True
            Else
                owner_cfg(4).sms_denied = False
            End If
            If b = 0 Then
                b = a \ &H8
            Else
                a -= &H10
                b = a \ &H8
            End If
            If b = &H1 Then
                owner_cfg(3).sms_denied = True
            Else
                owner_cfg(3).sms_denied = False
            End If
            If b = 0 Then
                b = a \ &H4
            Else
                a -= &H8
                b = a \ &H4
            End If
            If b = &H1 Then
                owner_cfg(2).sms_denied = True
            Else
                owner_cfg(2).sms_denied = False
            End If
            If b = 0 Then
                b = a \ &H2
            Else
                a -= &H4
                b = a \ &H2
            End If
            If b = &H1 Then
                owner_cfg(1).sms_denied = True
            Else
                owner_cfg(1).sms_denied = False
            End If
            If b = 0 Then
                b = a \ &H1
            Else
                a -= &H2
                ' Bit 0 gives owner_cfg(0).sms_denied.
                b = a \ &H1
            End If
            If b = &H1 Then
                owner_cfg(0).sms_denied = True
            Else
                owner_cfg(0).sms_denied = False
            End If

            ' Per-owner DTMF deny flags, bit n to owner_cfg(n).dtmf_denied.
            a = Config(DTMF_OWNER_DENIED_ADDRESS_START)
            ' Per-owner DTMF deny flags, the companion of the SMS deny byte.
            b = a \ &H80
            If b = &H1 Then
                owner_cfg(7).dtmf_denied = True
            Else
                owner_cfg(7).dtmf_denied = False
            End If
            If b = 0 Then
                b = a \ OWNER8_PHONE_W8
            Else
                a -= &H80
                ' The remainder after bit 7 gives owner 6.
                b = a \ OWNER8_PHONE_W8
            End If
            If b = &H1 Then
                owner_cfg(6).dtmf_denied = True
            Else
                owner_cfg(6).dtmf_denied = False
            End If
            If b = 0 Then
                b = a \ &H20
            Else
                a -= OWNER8_PHONE_W8
                b = a \ &H20
            End If
            If b = &H1 Then
                owner_cfg(5).dtmf_denied = True
            Else
                owner_cfg(5).dtmf_denied = False
            End If
            If b = 0 Then
                b = a \ &H10
            Else
                a -= &H20
                ' With a = 0x10 here, only owner 4 among owners 4 to 0 is denied DTMF.
                b = a \ &H10
            End If
            If b = &H1 Then
                owner_cfg(4).dtmf_denied = True
            Else
                owner_cfg(4).dtmf_denied = False
            End If
            If b = 0 Then
                b = a \ &H8
            Else
                a -= &H10
                b = a \ &H8
            End If
            If b = &H1 Then
                owner_cfg(3).dtmf_denied = True
            Else
                owner_cfg(3).dtmf_denied = False
            End If
            If b = 0 Then
                b = a \ &H4
            Else
                a -= &H8
                b = a \ &H4
            End If
            If b = &H1 Then
                owner_cfg(2).dtmf_denied = True
            Else
                owner_cfg(2).dtmf_denied = False
            End If
            If b = 0 Then
                b = a \ &H2
            Else
                a -= &H4
                b = a \ &H2
            End If
            If b = &H1 Then
                owner_cfg(1).dtmf_denied = True
            Else
                owner_cfg(1).dtmf_denied = False
            End If
            If b = 0 Then
                b = a \ &H1
            Else
                a -= &H2
                ' Bit 0 gives owner_cfg(0).dtmf_denied.
                b = a \ &H1
            End If
            If b = &H1 Then
                owner_cfg(0).dtmf_denied = True
            Else
                owner_cfg(0).dtmf_denied = False
            End If


            ' Up to 19 bytes, ending at the first zero byte.
            TextBox_balance_ussd.Text = ""
            ' A field with no zero byte fills all 19 characters, and k then ends at 19.
            For k = 0 To 18
                ' The zero test comes before the append, so a zero at offset 0 leaves the box
                ' empty.
                a = Config(BALANCE_USSD_ADDRESS_START + k)
                If a = 0 Then
                    ' Setting k to the last value makes Next step past it and leave the loop. The
                    ' zero byte is not added.
                    k = 18
                Else
                    ' Text is assigned again on every character, so the box goes through each
                    ' prefix of the stored code.
                    TextBox_balance_ussd.Text = TextBox_balance_ussd.Text & Chr(a)
                End If
            Next

            ' 16-bit value stored low byte first: the low byte is at BALANCE_LEVEL_ADDRESS_START
            ' and the high byte at 3907. Low 44 and high 1 give 44 + 256 = 300.
            TextBox_balance_level.Text = Config(BALANCE_LEVEL_ADDRESS_START) + 256 * Config(3907)


            ' The APN and both server names hold up to 31 bytes each and end at the first zero
            ' byte.
            TextBox_APN.Text = ""
            ' k stops at 30, so even a field with no zero byte adds at most 31 characters.
            For k = 0 To 30
                a = Config(APN_ADDRESS_START + k)
                If a = 0 Then
                    ' Ends the loop the same way as the USSD read.
                    k = 30
                Else
                    ' Appended character by character, like the USSD code.
                    TextBox_APN.Text = TextBox_APN.Text & Chr(a)
                End If
            Next

            TextBox_Server1.Text = ""
            ' ComboBox_protocol.SelectedIndex was set before this point. Index 0 or 1 runs its
            ' handler, which writes default server and port text, and these reads then replace
            ' that text with the stored values. Index 4 sets both ports to "3030", which the port
            ' reads below also replace.
            For k = 0 To 30
                a = Config(SERVER_1_ADDRESS_START + k)
                If a = 0 Then
                    k = 30
                Else
                    ' A stored server name appears exactly as its bytes, up to the first zero.
                    TextBox_Server1.Text = TextBox_Server1.Text & Chr(a)
                End If
            Next

            TextBox_Server2.Text = ""
            ' TextBox_Server2_TextChanged checks each prefix. A byte outside 0x20 to 0x7E is cut
            ' off as soon as it is appended, while later printable bytes are still added. Stored
            ' bytes 'a', 'b', tab, 'c', 'd' therefore show as "abcd".
            For k = 0 To 30
                a = Config(SERVER_2_ADDRESS_START + k)
                If a = 0 Then
                    k = 30
                Else
                    ' The handler also caps the text at 31 characters, which this loop never goes
                    ' past.
                    TextBox_Server2.Text = TextBox_Server2.Text & Chr(a)
                End If
            Next

            ' Ports are stored as text of up to 7 characters, not as a number, and end at a zero
            ' byte.
            TextBox_Port1.Text = ""
            ' When the protocol is at index 4, its handler has already disabled this box. The
            ' stored text is still written, because Enabled does not block setting Text.
            For k = 0 To 6
                a = Config(PORT_1_ADDRESS_START + k)
                If a = 0 Then
                    k = 6
                Else
                    ' Up to seven characters are added.
                    TextBox_Port1.Text = TextBox_Port1.Text & Chr(a)
                End If
            Next

            TextBox_Port2.Text = ""
            ' TextBox_Port2_TextChanged runs on each append. A later non-digit is dropped, a
            ' non-digit first byte empties the box, and a prefix above 65535 clears it. Stored
            ' "70000" therefore ends as "" after its fifth digit.
            For k = 0 To 6
                a = Config(PORT_2_ADDRESS_START + k)
                If a = 0 Then
                    k = 6
                Else
                    ' The cleared text takes the next characters from empty. Whatever follows in
                    ' the stored field starts a new prefix.
                    TextBox_Port2.Text = TextBox_Port2.Text & Chr(a)
                End If
            Next

            ' Same low + 256 * high form. The GPRS period high byte is at 4081 and the siren
            ' length high byte at 4083. Low 10 with high 0 shows 10.
            TextBox_gprs_period.Text = Config(GPRS_PERIOD_ADDRESS_START) + 256 * Config(4081)
            ' The siren length is also low + 256 * high. High 1 and low 0 display 256.
            TextBox_Sirena_Len.Text = Config(SIRENA_TIME_OUT_LEN_ADDRESS_START) + 256 * Config(4083)

            ' The tamper timeout is a single byte, unlike the two-byte siren length above.
            vxod_cfg(8).timeout = Config(TAMPER_TIME_OUT_LEN_ADDRESS_START)

            ' One timeout byte per wired input, then one per radio sensor.
            For j = 0 To 7
                ' Wired input j reads its timeout from WIRE_TIME_OUT_LEN_ADDRESS_START + j, one
                ' byte each, so 0 to 255.
                vxod_cfg(j).timeout = Config(WIRE_TIME_OUT_LEN_ADDRESS_START + j)
            Next
            For j = 0 To 15
                ' Radio j reads its timeout from RF_TIME_OUT_LEN_ADDRESS_START + j. Sixteen bytes
                ' in a row follow the same one-byte rule.
                radio_cfg(j).timeout = Config(RF_TIME_OUT_LEN_ADDRESS_START + j)
            Next

            ' _24h flag for wired sensors 0 to 7, bit n to termo_cfg(n).
            a = Config(TERMO_24H_ADDRESS_START)
            ' The _24h flags of the wired sensors take bit n for termo_cfg(n).
            b = a \ &H80
            If b = &H1 Then
                termo_cfg(7)._24h = True
            Else
                termo_cfg(7)._24h = False
            End If
            If b = 0 Then
                b = a \ OWNER8_PHONE_W8
            Else
                a -= &H80
                ' Bit 6 goes to termo_cfg(6), after bit 7 was removed.
                b = a \ OWNER8_PHONE_W8
            End If
            If b = &H1 Then
                termo_cfg(6)._24h = True
            Else
                termo_cfg(6)._24h = False
            End If
            If b = 0 Then
                b = a \ &H20
            Else
                a -= OWNER8_PHONE_W8
                b = a \ &H20
            End If
            If b = &H1 Then
                termo_cfg(5)._24h = True
            Else
                termo_cfg(5)._24h = False
            End If
            If b = 0 Then
                b = a \ &H10
            Else
                a -= &H20
                ' If a is 0x30 at the &H20 step, sensors 5 and 4 are all-day and sensors 3 to 0
                ' are not.
                b = a \ &H10
            End If
            If b = &H1 Then
                termo_cfg(4)._24h = True
            Else
                termo_cfg(4)._24h = False
            End If
            If b = 0 Then
                b = a \ &H8
            Else
                a -= &H10
                b = a \ &H8
            End If
            If b = &H1 Then
                termo_cfg(3)._24h = True
            Else
                termo_cfg(3)._24h = False
            End If
            If b = 0 Then
                b = a \ &H4
            Else
                a -= &H8
                b = a \ &H4
            End If
            If b = &H1 Then
                termo_cfg(2)._24h = True
            Else
                termo_cfg(2)._24h = False
            End If
            If b = 0 Then
                b = a \ &H2
            Else
                a -= &H4
                b = a \ &H2
            End If
            If b = &H1 Then
                termo_cfg(1)._24h = True
            Else
                termo_cfg(1)._24h = False
            End If
            If b = 0 Then
                b = a \ &H1
            Else
                a -= &H2
                ' Leaves bit 0 for termo_cfg(0)._24h.
                b = a \ &H1
            End If
            If b = &H1 Then
                termo_cfg(0)._24h = True
            Else
                termo_cfg(0)._24h = False
            End If


            ' Power-input filter lengths are two-byte values. The external power high byte is at
            ' 3935 and the main power high byte at 3933.
            vxod_cfg(9).filtr = Config(INPUT_EXT_POWER_FILTR_LEN_ADDRESS_START) + 256 * Config(3935)
            ' vxod_cfg(9) gets two filters: filtr from the external power pair and filtr_low from
            ' the main power pair. 256 is an Integer, so the sum is formed as Integer and cannot
            ' overflow a Byte. Low 200 and high 3 give 968.
            vxod_cfg(9).filtr_low = Config(INPUT_MAIN_POWER_FILTR_LEN_ADDRESS_START) + 256 * Config(3933)

            ' Scales the stored value so that 4095 shows as 328. For example, 2048 gives 328 *
            ' 2048 / 4095 = 164.04, shown as 164. CInt rounds exact halves to the even integer.
            TextBox_external_bbp.Text = CInt(328.0 * (Config(EXTERNAL_BBP_ADDRESS_START) + 256 * Config(3871)) / max_adc)


            ' Tamper filter length, with its high byte at 4087.
            vxod_cfg(8).filtr = Config(INPUT_TAMPER_FILTR_LEN_ADDRESS_START) + 256 * Config(4087)
            ' Input filters are interleaved pairs. Input j has its low byte at
            ' INPUT_FILTR_LEN_ADDRESS_START + 2j and its high byte at 3937 + 2j. Input 2 reads +4
            ' and 3941.
            For j = 0 To 7
                ' For input 7, the low byte is at +14 and the high byte at 3951. Low 10 and high 0
                ' give 10.
                vxod_cfg(j).filtr = Config(INPUT_FILTR_LEN_ADDRESS_START + j * 2) + 256 * Config(3937 + j * 2)
            Next

            ' Type and mode bytes are copied as stored, one per input.
            For j = 0 To 7
                ' Stored only in vxod_cfg. This method assigns nothing to ComboBox_vxod_type, so
                ' that combo box's handler, which also writes type, does not run here.
                vxod_cfg(j).type = Config(VXOD_TYPE_ADDRESS_START + j)
            Next
            For j = 0 To 7
                ' Same for the mode byte. ComboBox_vxod_mode is left as it was, and only
                ' vxod_cfg(j).mode changes.
                vxod_cfg(j).mode = Config(VXOD_MODE_ADDRESS_START + j)
            Next

            ' Output pulse length, low byte at OUTPUT_TIME_OUT_LEN_ADDRESS_START + 2j and high
            ' byte at 3917 + 2j. Output 1 uses 3919 for its high byte.
            For j = 0 To 7
                ' Output 7 reads +14 and 3931. Low 232 and high 3 give 1000.
                vyxod_cfg(j).pulse_len = Config(OUTPUT_TIME_OUT_LEN_ADDRESS_START + j * 2) + 256 * Config(3917 + j * 2)
            Next

            ' One group byte per output, with bit n setting vyxod_cfg(j).group(n).
            For j = 0 To 7
                ' vyxod_cfg(j).group has to be an array of at least eight elements already.
                ' Writing into a missing array throws, and the Catch ends the load there.
                a = Config(OUTPUT_GROUP_ADDRESS_START + j)
                b = a \ &H80
                If b = &H1 Then
                    ' Bit 7 of output j's byte is group index 7.
                    vyxod_cfg(j).group(7) = True
                Else
                    vyxod_cfg(j).group(7) = False
                End If
                If b = 0 Then
                    b = a \ OWNER8_PHONE_W8
                Else
                    a -= &H80
                    b = a \ OWNER8_PHONE_W8
                End If
                If b = &H1 Then
                    vyxod_cfg(j).group(6) = True
                Else
                    vyxod_cfg(j).group(6) = False
                End If
                If b = 0 Then
                    b = a \ &H20
                Else
                    a -= OWNER8_PHONE_W8
                    b = a \ &H20
                End If
                If b = &H1 Then
                    vyxod_cfg(j).group(5) = True
                Else
                    vyxod_cfg(j).group(5) = False
                End If
                If b = 0 Then
                    b = a \ &H10
                Else
                    a -= &H20
                    b = a \ &H10
                End If
                If b = &H1 Then
                    vyxod_cfg(j).group(4) = True
                Else
                    vyxod_cfg(j).group(4) = False
                End If
                If b = 0 Then
                    b = a \ &H8
                Else
                    a -= &H10
                    b = a \ &H8
                End If
                If b = &H1 Then
                    vyxod_cfg(j).group(3) = True
                Else
                    vyxod_cfg(j).group(3) = False
                End If
                If b = 0 Then
                    b = a \ &H4
                Else
                    a -= &H8
                    b = a \ &H4
                End If
                If b = &H1 Then
                    vyxod_cfg(j).group(2) = True
                Else
                    vyxod_cfg(j).group(2) = False
                End If
                If b = 0 Then
                    b = a \ &H2
                Else
                    a -= &H4
                    b = a \ &H2
                End If
                If b = &H1 Then
                    vyxod_cfg(j).group(1) = True
                Else
                    vyxod_cfg(j).group(1) = False
                End If
                If b = 0 Then
                    b = a \ &H1
                Else
                    a -= &H2
                    ' The last quotient decides group(0) of output j.
                    b = a \ &H1
                End If
                If b = &H1 Then
                    vyxod_cfg(j).group(0) = True
                Else
                    vyxod_cfg(j).group(0) = False
                End If
            Next

            ' Per-fob arm button groups, one byte per radio entry, bit n to arm_group(n).
            For j = 0 To 15
                ' Sixteen bytes, one per fob, with the same bit-to-index rule as the output
                ' groups.
                a = Config(RF_BRELOK_ARM_BUTTON_GROUP_ADDRESS_START + j)
                b = a \ &H80
                If b = &H1 Then
                    ' arm_group must also be allocated with eight or more elements before this
                    ' load.
                    radio_cfg(j).arm_group(7) = True
                Else
                    radio_cfg(j).arm_group(7) = False
                End If
                If b = 0 Then
                    b = a \ OWNER8_PHONE_W8
                Else
                    a -= &H80
                    b = a \ OWNER8_PHONE_W8
                End If
                If b = &H1 Then
                    radio_cfg(j).arm_group(6) = True
                Else
                    radio_cfg(j).arm_group(6) = False
                End If
                If b = 0 Then
                    b = a \ &H20
                Else
                    a -= OWNER8_PHONE_W8
                    b = a \ &H20
                End If
                If b = &H1 Then
                    radio_cfg(j).arm_group(5) = True
                Else
                    radio_cfg(j).arm_group(5) = False
                End If
                If b = 0 Then
                    b = a \ &H10
                Else
                    a -= &H20
                    b = a \ &H10
                End If
                If b = &H1 Then
                    radio_cfg(j).arm_group(4) = True
                Else
                    radio_cfg(j).arm_group(4) = False
                End If
                If b = 0 Then
                    b = a \ &H8
                Else
                    a -= &H10
                    b = a \ &H8
                End If
                If b = &H1 Then
                    radio_cfg(j).arm_group(3) = True
                Else
                    radio_cfg(j).arm_group(3) = False
                End If
                If b = 0 Then
                    b = a \ &H4
                Else
                    a -= &H8
                    b = a \ &H4
                End If
                If b = &H1 Then
                    radio_cfg(j).arm_group(2) = True
                Else
                    radio_cfg(j).arm_group(2) = False
                End If
                If b = 0 Then
                    b = a \ &H2
                Else
                    a -= &H4
                    b = a \ &H2
                End If
                If b = &H1 Then
                    radio_cfg(j).arm_group(1) = True
                Else
                    radio_cfg(j).arm_group(1) = False
                End If
                If b = 0 Then
                    b = a \ &H1
                Else
                    a -= &H2
                    ' Bit 0 gives arm_group(0) of radio j.
                    b = a \ &H1
                End If
                If b = &H1 Then
                    radio_cfg(j).arm_group(0) = True
                Else
                    radio_cfg(j).arm_group(0) = False
                End If
            Next

            ' Disarm button groups, same layout as the arm groups.
            For j = 0 To 15
                ' Disarm groups come from their own block of sixteen bytes.
                a = Config(RF_BRELOK_DISARM_BUTTON_GROUP_ADDRESS_START + j)
                b = a \ &H80
                If b = &H1 Then
                    ' Bit 7 to disarm_group(7), as in the arm groups.
                    radio_cfg(j).disarm_group(7) = True
                Else
                    radio_cfg(j).disarm_group(7) = False
                End If
                If b = 0 Then
                    b = a \ OWNER8_PHONE_W8
                Else
                    a -= &H80
                    b = a \ OWNER8_PHONE_W8
                End If
                If b = &H1 Then
                    radio_cfg(j).disarm_group(6) = True
                Else
                    radio_cfg(j).disarm_group(6) = False
                End If
                If b = 0 Then
                    b = a \ &H20
                Else
                    a -= OWNER8_PHONE_W8
                    b = a \ &H20
                End If
                If b = &H1 Then
                    radio_cfg(j).disarm_group(5) = True
                Else
                    radio_cfg(j).disarm_group(5) = False
                End If
                If b = 0 Then
                    b = a \ &H10
                Else
                    a -= &H20
                    b = a \ &H10
                End If
                If b = &H1 Then
                    radio_cfg(j).disarm_group(4) = True
                Else
                    radio_cfg(j).disarm_group(4) = False
                End If
                If b = 0 Then
                    b = a \ &H8
                Else
                    a -= &H10
                    b = a \ &H8
                End If
                If b = &H1 Then
                    radio_cfg(j).disarm_group(3) = True
                Else
                    radio_cfg(j).disarm_group(3) = False
                End If
                If b = 0 Then
                    b = a \ &H4
                Else
                    a -= &H8
                    b = a \ &H4
                End If
                If b = &H1 Then
                    radio_cfg(j).disarm_group(2) = True
                Else
                    radio_cfg(j).disarm_group(2) = False
                End If
                If b = 0 Then
                    b = a \ &H2
                Else
                    a -= &H4
                    b = a \ &H2
                End If
                If b = &H1 Then
                    radio_cfg(j).disarm_group(1) = True
                Else
                    radio_cfg(j).disarm_group(1) = False
                End If
                If b = 0 Then
                    b = a \ &H1
                Else
                    a -= &H2
                    b = a \ &H1
                End If
                If b = &H1 Then
                    radio_cfg(j).disarm_group(0) = True
                Else
                    radio_cfg(j).disarm_group(0) = False
                End If
            Next

            ' Home button groups, same layout as the arm groups.
            For j = 0 To 15
                ' These home_group values are the same array that the CheckBox_brelok_home_gr
                ' handlers in the other file write for the current sensor.
                a = Config(RF_BRELOK_HOME_BUTTON_GROUP_ADDRESS_START + j)
                b = a \ &H80
                If b = &H1 Then
                    ' home_group needs eight elements here too, or the load stops in the Catch.
                    radio_cfg(j).home_group(7) = True
                Else
                    radio_cfg(j).home_group(7) = False
                End If
                If b = 0 Then
                    b = a \ OWNER8_PHONE_W8
                Else
                    a -= &H80
                    b = a \ OWNER8_PHONE_W8
                End If
                If b = &H1 Then
                    radio_cfg(j).home_group(6) = True
                Else
                    radio_cfg(j).home_group(6) = False
                End If
                If b = 0 Then
                    b = a \ &H20
                Else
                    a -= OWNER8_PHONE_W8
                    b = a \ &H20
                End If
                If b = &H1 Then
                    radio_cfg(j).home_group(5) = True
                Else
                    radio_cfg(j).home_group(5) = False
                End If
                If b = 0 Then
                    b = a \ &H10
                Else
                    a -= &H20
                    b = a \ &H10
                End If
                If b = &H1 Then
                    radio_cfg(j).home_group(4) = True
                Else
                    radio_cfg(j).home_group(4) = False
                End If
                If b = 0 Then
                    b = a \ &H8
                Else
                    a -= &H10
                    b = a \ &H8
                End If
                If b = &H1 Then
                    radio_cfg(j).home_group(3) = True
                Else
                    radio_cfg(j).home_group(3) = False
                End If
                If b = 0 Then
                    b = a \ &H4
                Else
                    a -= &H8
                    b = a \ &H4
                End If
                If b = &H1 Then
                    radio_cfg(j).home_group(2) = True
                Else
                    radio_cfg(j).home_group(2) = False
                End If
                If b = 0 Then
                    b = a \ &H2
                Else
                    a -= &H4
                    b = a \ &H2
                End If
                If b = &H1 Then
                    radio_cfg(j).home_group(1) = True
                Else
                    radio_cfg(j).home_group(1) = False
                End If
                If b = 0 Then
                    b = a \ &H1
                Else
                    a -= &H2
                    b = a \ &H1
                End If
                If b = &H1 Then
                    radio_cfg(j).home_group(0) = True
                Else
                    radio_cfg(j).home_group(0) = False
                End If
            Next

            ' silent flag for wired sensors 0 to 7, bit n to termo_cfg(n).
            a = Config(TERMO_SILENT_ADDRESS_START)
            ' silent flags of the wired sensors, bit n to termo_cfg(n).
            b = a \ &H80
            If b = &H1 Then
                termo_cfg(7).silent = True
            Else
                termo_cfg(7).silent = False
            End If
            If b = 0 Then
                b = a \ OWNER8_PHONE_W8
            Else
                a -= &H80
                ' a is at most 127 by this point.
                b = a \ OWNER8_PHONE_W8
            End If
            If b = &H1 Then
                termo_cfg(6).silent = True
            Else
                termo_cfg(6).silent = False
            End If
            If b = 0 Then
                b = a \ &H20
            Else
                a -= OWNER8_PHONE_W8
                b = a \ &H20
            End If
            If b = &H1 Then
                termo_cfg(5).silent = True
            Else
                termo_cfg(5).silent = False
            End If
            If b = 0 Then
                b = a \ &H10
            Else
                a -= &H20
                ' With a = 0x24 at the &H20 step, sensors 5 and 2 are silent, and 4, 3, 1 and 0
                ' are not.
                b = a \ &H10
            End If
            If b = &H1 Then
                termo_cfg(4).silent = True
            Else
                termo_cfg(4).silent = False
            End If
            If b = 0 Then
                b = a \ &H8
            Else
                a -= &H10
                b = a \ &H8
            End If
            If b = &H1 Then
                termo_cfg(3).silent = True
            Else
                termo_cfg(3).silent = False
            End If
            If b = 0 Then
                b = a \ &H4
            Else
                a -= &H8
                b = a \ &H4
            End If
            If b = &H1 Then
                termo_cfg(2).silent = True
            Else
                termo_cfg(2).silent = False
            End If
            If b = 0 Then
                b = a \ &H2
            Else
                a -= &H4
                b = a \ &H2
            End If
            If b = &H1 Then
                termo_cfg(1).silent = True
            Else
                termo_cfg(1).silent = False
            End If
            If b = 0 Then
                b = a \ &H1
            Else
                a -= &H2
                ' Bit 0 decides termo_cfg(0).silent.
                b = a \ &H1
            End If
            If b = &H1 Then
                termo_cfg(0).silent = True
            Else
                termo_cfg(0).silent = False
            End If

            ' norma_event flag for inputs 0 to 7.
            a = Config(INPUT_NORMA_EVENT_ADDRESS_START)
            ' norma_event for inputs 0 to 7. Inputs 8 and 9 are not set from this byte.
            b = a \ &H80
            If b = &H1 Then
                vxod_cfg(7).norma_event = True
            Else
                vxod_cfg(7).norma_event = False
            End If
            If b = 0 Then
                b = a \ OWNER8_PHONE_W8
            Else
                a -= &H80
                ' Bit 6 of the byte, for input 6.
                b = a \ OWNER8_PHONE_W8
            End If
            If b = &H1 Then
                vxod_cfg(6).norma_event = True
            Else
                vxod_cfg(6).norma_event = False
            End If
            If b = 0 Then
                b = a \ &H20
            Else
                a -= OWNER8_PHONE_W8
                b = a \ &H20
            End If
            If b = &H1 Then
                vxod_cfg(5).norma_event = True
            Else
                vxod_cfg(5).norma_event = False
            End If
            If b = 0 Then
                b = a \ &H10
            Else
                a -= &H20
                ' If a is 0x12 at the &H10 step, inputs 4 and 1 report the normal state and inputs
                ' 3, 2 and 0 do not.
                b = a \ &H10
            End If
            If b = &H1 Then
                vxod_cfg(4).norma_event = True
            Else
                vxod_cfg(4).norma_event = False
            End If
            If b = 0 Then
                b = a \ &H8
            Else
                a -= &H10
                b = a \ &H8
            End If
            If b = &H1 Then
                vxod_cfg(3).norma_event = True
            Else
                vxod_cfg(3).norma_event = False
            End If
            If b = 0 Then
                b = a \ &H4
            Else
                a -= &H8
                b = a \ &H4
            End If
            If b = &H1 Then
                vxod_cfg(2).norma_event = True
            Else
                vxod_cfg(2).norma_event = False
            End If
            If b = 0 Then
                b = a \ &H2
            Else
                a -= &H4
                b = a \ &H2
            End If
            If b = &H1 Then
                vxod_cfg(1).norma_event = True
            Else
                vxod_cfg(1).norma_event = False
            End If
            If b = 0 Then
                b = a \ &H1
            Else
                a -= &H2
                ' Leaves bit 0 for vxod_cfg(0).norma_event.
                b = a \ &H1
            End If
            If b = &H1 Then
                vxod_cfg(0).norma_event = True
            Else
                vxod_cfg(0).norma_event = False
            End If

            ' invert flag for inputs 0 to 7.
            a = Config(INPUT_INVERT_ADDRESS_START)
            ' Input inversion flags, bit n to vxod_cfg(n).invert.
            b = a \ &H80
            If b = &H1 Then
                vxod_cfg(7).invert = True
            Else
                vxod_cfg(7).invert = False
            End If
            If b = 0 Then
                b = a \ OWNER8_PHONE_W8
            Else
                a -= &H80
                ' Removing bit 7 leaves bit 6 for input 6.
                b = a \ OWNER8_PHONE_W8
            End If
            If b = &H1 Then
                vxod_cfg(6).invert = True
            Else
                vxod_cfg(6).invert = False
            End If
            If b = 0 Then
                b = a \ &H20
            Else
                a -= OWNER8_PHONE_W8
                b = a \ &H20
            End If
            If b = &H1 Then
                vxod_cfg(5).invert = True
            Else
                vxod_cfg(5).invert = False
            End If
            If b = 0 Then
                b = a \ &H10
            Else
                a -= &H20
                ' With a = 0x1F here, inputs 4 to 0 are all inverted.
                b = a \ &H10
            End If
            If b = &H1 Then
                vxod_cfg(4).invert = True
            Else
                vxod_cfg(4).invert = False
            End If
            If b = 0 Then
                b = a \ &H8
            Else
                a -= &H10
                b = a \ &H8
            End If
            If b = &H1 Then
                vxod_cfg(3).invert = True
            Else
                vxod_cfg(3).invert = False
            End If
            If b = 0 Then
                b = a \ &H4
            Else
                a -= &H8
                b = a \ &H4
            End If
            If b = &H1 Then
                vxod_cfg(2).invert = True
            Else
                vxod_cfg(2).invert = False
            End If
            If b = 0 Then
                b = a \ &H2
            Else
                a -= &H4
                b = a \ &H2
            End If
            If b = &H1 Then
                vxod_cfg(1).invert = True
            Else
                vxod_cfg(1).invert = False
            End If
            If b = 0 Then
                b = a \ &H1
            Else
                a -= &H2
                ' Bit 0 gives vxod_cfg(0).invert.
                b = a \ &H1
            End If
            If b = &H1 Then
                vxod_cfg(0).invert = True
            Else
                vxod_cfg(0).invert = False
            End If

            '#########################################################
            '#########################################################
            '#########################################################


            If (Config(4096) = &H0 And Config(4097) = &H0 And Config(4098) = IN_7_8_GROUP_W And Config(4099) = IN_7_8_GROUP_W) Then
                ' A bank counts as valid when its first four bytes are 0, 0, IN_7_8_GROUP_W,
                ' IN_7_8_GROUP_W. The bank at 4096 is taken whenever it matches, even if the one
                ' at 6144 also does. addr_steck is set to the last byte of the chosen 2048-byte
                ' bank, 6143 or 8191, because records are read downward from there.
                addr_steck = 6143
            ElseIf (Config(6144) = &H0 And Config(6145) = &H0 And Config(6146) = IN_7_8_GROUP_W And Config(6147) = IN_7_8_GROUP_W) Then
                ' Checked only when the bank at 4096 lacks the marker, so Config is indexed up to
                ' 6147 only in that case.
                addr_steck = 8191
            Else
                ' Neither bank carries the marker, so the message reports that the virtual EEPROM
                ' holds no data and loading stops. Everything read from fixed addresses above
                ' stays filled. Every record-based field below keeps the value it had before this
                ' call.
                MsgBox("Отсутствуют данные в виртуальной EEPROM")
                ' Leaves without reaching the Catch. No exception is raised, so the caller goes on
                ' normally after the message.
                Exit Sub
            End If


            ' Layout used by every record lookup from here on. Record i takes the four bytes from
            ' addr_steck - 4i down to addr_steck - 4i - 3. In that order they hold the key's high
            ' byte, the key's low byte, then two data bytes. 512 records of 4 bytes cover the
            ' whole 2048-byte bank. The scan starts at the top of the bank, so when a key occurs
            ' more than once, the record nearest addr_steck is the one used. A key that is not
            ' found leaves its fields untouched.
            For j = 0 To 7
                ' k walks the eight parts of owner j's number in key order. Characters are
                ' therefore appended in part order, wherever the records sit in the bank.
                For k = 0 To 7
                    ' A missing part adds nothing, and the next part is still looked up, so the
                    ' number closes up around the gap. Each key costs up to 512 comparisons, up to
                    ' 32768 for all 64 phone keys. For i = 511 the slot covers 4099 to 4096, or
                    ' 6147 to 6144, which are the marker bytes.
                    For i = 0 To 511
                        ' The phone key is 1 + 8j + k, because \ binds after * but before +. Owner
                        ' 2, part 0, looks for high byte 0 and low byte 17. Each part holds two
                        ' characters, so the eight parts give up to 16.
                        If (Config(addr_steck - i * 4 - 0) = (1 + k + j * 16 \ 2) \ &H100 And Config(addr_steck - i * 4 - 1) = (1 + k + j * 16 \ 2) Mod &H100) Then
                            ' The first character of a part is always appended, even a zero byte.
                            ' The phone string is appended to and is never emptied in this method.
                            owner_cfg(j).phone = owner_cfg(j).phone & Chr(Config(addr_steck - i * 4 - 2))
                            ' A zero second byte ends this owner's number. k jumps to 7, so no
                            ' later part is searched.
                            If Config(addr_steck - i * 4 - 3) = 0 Then
                                k = 7
                            Else
                                ' The second character of the part. A part holding '1' and '7'
                                ' adds "17".
                                owner_cfg(j).phone = owner_cfg(j).phone & Chr(Config(addr_steck - i * 4 - 3))
                            End If
                            ' The first match ends the scan for this key. This is why the copy
                            ' nearest addr_steck wins.
                            i = 511
                        End If
                    Next
                Next
            Next

            ' The PIN comes from two records of two characters each. PIN_CODE_W1 sets the first
            ' pair and PIN_CODE_W2 appends the second. If only W2 is found, the box holds just its
            ' two characters.
            TextBox_code.Text = ""
            ' Each of the two PIN keys gets its own full scan of the bank.
            For i = 0 To 511
                ' Single-byte keys such as this one are matched with a zero high byte.
                If Config(addr_steck - i * 4 - 0) = &H0 And Config(addr_steck - i * 4 - 1) = PIN_CODE_W1 Then
                    ' Assigns rather than appends, so finding W1 drops any earlier text. Record
                    ' bytes '1', '2' give "12".
                    TextBox_code.Text = Chr(Config(addr_steck - i * 4 - 2)) & Chr(Config(addr_steck - i * 4 - 3))
                    i = 511
                End If
            Next
            ' The scan for W2 runs even when W1 was not found.
            For i = 0 To 511
                If Config(addr_steck - i * 4 - 0) = &H0 And Config(addr_steck - i * 4 - 1) = PIN_CODE_W2 Then
                    ' Appends after W1, so W1 "12" and W2 "34" give "1234".
                    TextBox_code.Text = TextBox_code.Text & Chr(Config(addr_steck - i * 4 - 2)) & Chr(Config(addr_steck - i * 4 - 3))
                    i = 511
                End If
            Next

            ' Both bytes stay 0 when MODE_FLAGS_W is missing. Every flag below then reads as
            ' clear, and CheckBox_clear_buffer ends up checked.
            a = 0
            ' Both data bytes are reset here. A missing record then reads as all-zero flags rather
            ' than leftovers from the PIN scan.
            b = 0
            For i = 0 To 511
                ' a takes the first data byte, the mode flags. b takes the second, the armed
                ' groups.
                If Config(addr_steck - i * 4 - 0) = &H0 And Config(addr_steck - i * 4 - 1) = MODE_FLAGS_W Then
                    a = Config(addr_steck - i * 4 - 2)
                    b = Config(addr_steck - i * 4 - 3)
                    i = 511
                End If
            Next

            ' The quotient is kept in j, an Integer, while b, the record's last data byte, carries
            ' the armed groups. Bit n checks CheckBox_armed_gr(n + 1).
            j = b \ &H80
            ' j is an Integer and only takes the quotient, while the subtractions run on b. b =
            ' 0x05 checks groups 3 and 1 and clears the rest.
            If j = &H1 Then
                CheckBox_armed_gr8.Checked = True
            Else
                CheckBox_armed_gr8.Checked = False
            End If
            If j = 0 Then
                j = b \ OWNER8_PHONE_W8
            Else
                ' Only reached when bit 7 of b is set, so b stays at zero or above.
                b -= &H80
                j = b \ OWNER8_PHONE_W8
            End If
            If j = &H1 Then
                CheckBox_armed_gr7.Checked = True
            Else
                CheckBox_armed_gr7.Checked = False
            End If
            If j = 0 Then
                j = b \ &H20
            Else
                b -= OWNER8_PHONE_W8
                j = b \ &H20
            End If
            If j = &H1 Then
                CheckBox_armed_gr6.Checked = True
            Else
                CheckBox_armed_gr6.Checked = False
            End If
            If j = 0 Then
                j = b \ &H10
            Else
                b -= &H20
                j = b \ &H10
            End If
            If j = &H1 Then
                CheckBox_armed_gr5.Checked = True
            Else
                CheckBox_armed_gr5.Checked = False
            End If
            If j = 0 Then
                j = b \ &H8
            Else
                b -= &H10
                j = b \ &H8
            End If
            If j = &H1 Then
                CheckBox_armed_gr4.Checked = True
            Else
                CheckBox_armed_gr4.Checked = False
            End If
            If j = 0 Then
                j = b \ &H4
            Else
                b -= &H8
                j = b \ &H4
            End If
            If j = &H1 Then
                CheckBox_armed_gr3.Checked = True
            Else
                CheckBox_armed_gr3.Checked = False
            End If
            If j = 0 Then
                j = b \ &H2
            Else
                b -= &H4
                j = b \ &H2
            End If
            If j = &H1 Then
                CheckBox_armed_gr2.Checked = True
            Else
                CheckBox_armed_gr2.Checked = False
            End If
            If j = 0 Then
                j = b \ &H1
            Else
                b -= &H2
                j = b \ &H1
            End If
            ' The last quotient decides group 1. b = 0x80 leaves it unchecked and checks only
            ' group 8.
            If j = &H1 Then
                CheckBox_armed_gr1.Checked = True
            Else
                CheckBox_armed_gr1.Checked = False
            End If

            ' The other data byte holds the mode flags: bit 5 block_arm, bit 4 wireless control,
            ' bit 3 clear_buffer (inverted), bit 2 wire control, bit 1 GPRS and bit 0 silent
            ' arming. Bits 7 and 6 are only stepped over.
            b = a
            ' Bit 7 of the mode byte has no box. This test only feeds the stripping below.
            j = b \ &H80
            If j = &H1 Then
            Else
            End If
            If j = 0 Then
                j = b \ OWNER8_PHONE_W8
            Else
                b -= &H80
                j = b \ OWNER8_PHONE_W8
            End If
            If j = &H1 Then
            Else
            End If
            If j = 0 Then
                j = b \ &H20
            Else
                b -= OWNER8_PHONE_W8
                j = b \ &H20
            End If
            If j = &H1 Then
                ' With a = 0x2A, bits 5, 3 and 1 are set. block_arm is checked, clear_buffer is
                ' unchecked and GPRS is checked, and the other three boxes are cleared.
                CheckBox_block_arm.Checked = True
            Else
                CheckBox_block_arm.Checked = False
            End If
            If j = 0 Then
                j = b \ &H10
            Else
                b -= &H20
                j = b \ &H10
            End If
            If j = &H1 Then
                ' Bit 4 decides CheckBox_arm_wireless_control.
                CheckBox_arm_wireless_control.Checked = True
            Else
                CheckBox_arm_wireless_control.Checked = False
            End If
            If j = 0 Then
                j = b \ &H8
            Else
                b -= &H10
                j = b \ &H8
            End If
            ' Inverted: a set bit unchecks CheckBox_clear_buffer and a clear bit checks it.
            If j = &H1 Then
                CheckBox_clear_buffer.Checked = False
            Else
                CheckBox_clear_buffer.Checked = True
            End If
            If j = 0 Then
                j = b \ &H4
            Else
                b -= &H8
                j = b \ &H4
            End If
            If j = &H1 Then
                ' Bit 2 decides CheckBox_arm_wire_control.
                CheckBox_arm_wire_control.Checked = True
            Else
                CheckBox_arm_wire_control.Checked = False
            End If
            If j = 0 Then
                j = b \ &H2
            Else
                b -= &H4
                j = b \ &H2
            End If
            If j = &H1 Then
                ' Bit 1 decides CheckBox_gprs_on.
                CheckBox_gprs_on.Checked = True
            Else
                CheckBox_gprs_on.Checked = False
            End If
            If j = 0 Then
                j = b \ &H1
            Else
                b -= &H2
                j = b \ &H1
            End If
            If j = &H1 Then
                ' Bit 0, the last quotient, decides CheckBox_arm_silent.
                CheckBox_arm_silent.Checked = True
            Else
                CheckBox_arm_silent.Checked = False
            End If

            ' Only the record's last data byte is used for the output states. The one read into a
            ' is not shown anywhere.
            a = 0
            b = 0
            For i = 0 To 511
                ' a is filled here but not decoded afterwards. Only b feeds the output states.
                If Config(addr_steck - i * 4 - 0) = &H0 And Config(addr_steck - i * 4 - 1) = OUTPUT_STATE_W Then
                    a = Config(addr_steck - i * 4 - 2)
                    b = Config(addr_steck - i * 4 - 3)
                    i = 511
                End If
            Next

            ' Bit n sets vyxod_cfg(n).state. With no OUTPUT_STATE_W record, all eight states read
            ' as off.
            j = b \ &H80
            ' b = 0x81 turns outputs 7 and 0 on and the other six off.
            If j = &H1 Then
                vyxod_cfg(7).state = True
            Else
                vyxod_cfg(7).state = False
            End If
            If j = 0 Then
                j = b \ OWNER8_PHONE_W8
            Else
                ' Same guarded subtraction on the Byte b as in the armed-group cascade.
                b -= &H80
                j = b \ OWNER8_PHONE_W8
            End If
            If j = &H1 Then
                vyxod_cfg(6).state = True
            Else
                vyxod_cfg(6).state = False
            End If
            If j = 0 Then
                j = b \ &H20
            Else
                b -= OWNER8_PHONE_W8
                j = b \ &H20
            End If
            If j = &H1 Then
                vyxod_cfg(5).state = True
            Else
                vyxod_cfg(5).state = False
            End If
            If j = 0 Then
                j = b \ &H10
            Else
                b -= &H20
                j = b \ &H10
            End If
            If j = &H1 Then
                vyxod_cfg(4).state = True
            Else
                vyxod_cfg(4).state = False
            End If
            If j = 0 Then
                j = b \ &H8
            Else
                b -= &H10
                j = b \ &H8
            End If
            If j = &H1 Then
                vyxod_cfg(3).state = True
            Else
                vyxod_cfg(3).state = False
            End If
            If j = 0 Then
                j = b \ &H4
            Else
                b -= &H8
                j = b \ &H4
            End If
            If j = &H1 Then
                vyxod_cfg(2).state = True
            Else
                vyxod_cfg(2).state = False
            End If
            If j = 0 Then
                j = b \ &H2
            Else
                b -= &H4
                j = b \ &H2
            End If
            If j = &H1 Then
                vyxod_cfg(1).state = True
            Else
                vyxod_cfg(1).state = False
            End If
            If j = 0 Then
                j = b \ &H1
            Else
                b -= &H2
                j = b \ &H1
            End If
            If j = &H1 Then
                ' Bit 0 gives vyxod_cfg(0).state.
                vyxod_cfg(0).state = True
            Else
                vyxod_cfg(0).state = False
            End If


            '#########################################################
            '###################      RADIO      #####################
            '#########################################################
            For j = 0 To 15
                ' Each radio's limits need a separate scan of up to 512 slots.
                For i = 0 To 511
                    ' Radio j's limits are stored under key RADIO_1_MIN_MAX_W + j. The first data
                    ' byte is Tmin and the second is Tmax.
                    If Config(addr_steck - i * 4 - 0) = (RADIO_1_MIN_MAX_W + j * 1) \ &H100 And Config(addr_steck - i * 4 - 1) = (RADIO_1_MIN_MAX_W + j * 1) Mod &H100 Then
                        ' Tmin is an Integer, so the Byte is widened before the sign test. 0x05
                        ' stays 5, while 0xFF becomes 255 and then -1.
                        radio_cfg(j).Tmin = Config(addr_steck - i * 4 - 2)
                        ' The stored byte is signed: values above &H80 become negative, so &HF6
                        ' (246) gives -10. &H80 itself is not turned into -128 but replaced by
                        ' DS1820_8_MIN_MAX_W. Values below &H80 are kept as read.
                        If radio_cfg(j).Tmin > &H80 Then
                            ' Subtracting 256 maps 129 to 255 onto -127 to -1.
                            radio_cfg(j).Tmin -= 256
                        ElseIf radio_cfg(j).Tmin = &H80 Then
                            radio_cfg(j).Tmin = DS1820_8_MIN_MAX_W
                        End If
                        ' Same sign rule for the upper limit.
                        radio_cfg(j).Tmax = Config(addr_steck - i * 4 - 3)
                        If radio_cfg(j).Tmax > &H80 Then
                            ' &HE2 (226) becomes -30. Values up to &H7F stay positive.
                            radio_cfg(j).Tmax -= 256
                        ElseIf radio_cfg(j).Tmax = &H80 Then
                            radio_cfg(j).Tmax = DS1820_8_MIN_MAX_W
                        End If
                        ' Ends the scan for radio j only. The outer loop still looks up the next
                        ' radio's key.
                        i = 511
                    End If
                Next
            Next

            ' Four records cover the eight owners, two per record.
            For j = 0 To 3
                For i = 0 To 511
                    ' One record holds two owners under key OWNER_1_2_GROUP_W + j. The last data
                    ' byte fills owner 2j + 1 and the one before it owner 2j, so j = 1 gives
                    ' owners 3 and 2.
                    If Config(addr_steck - i * 4 - 0) = (OWNER_1_2_GROUP_W + j * 1) \ &H100 And Config(addr_steck - i * 4 - 1) = (OWNER_1_2_GROUP_W + j * 1) Mod &H100 Then
                        ' j * 2 + 1 reaches index 7 at j = 3. Each of those owners needs a group
                        ' array of at least eight elements.
                        a = Config(addr_steck - i * 4 - 3)
                        b = a \ &H80
                        If b = &H1 Then
                            ' Bit 7 of the last data byte is group index 7 of the odd owner.
                            owner_cfg(j * 2 + 1).group(7) = True
                        Else
                            owner_cfg(j * 2 + 1).group(7) = False
                        End If
                        If b = 0 Then
                            b = a \ OWNER8_PHONE_W8
                        Else
                            a -= &H80
                            b = a \ OWNER8_PHONE_W8
                        End If
                        If b = &H1 Then
                            owner_cfg(j * 2 + 1).group(6) = True
                        Else
                            owner_cfg(j * 2 + 1).group(6) = False
                        End If
                        If b = 0 Then
                            b = a \ &H20
                        Else
                            a -= OWNER8_PHONE_W8
                            b = a \ &H20
                        End If
                        If b = &H1 Then
                            owner_cfg(j * 2 + 1).group(5) = True
                        Else
                            owner_cfg(j * 2 + 1).group(5) = False
                        End If
                        If b = 0 Then
                            b = a \ &H10
                        Else
                            a -= &H20
                            b = a \ &H10
                        End If
                        If b = &H1 Then
                            owner_cfg(j * 2 + 1).group(4) = True
                        Else
                            owner_cfg(j * 2 + 1).group(4) = False
                        End If
                        If b = 0 Then
                            b = a \ &H8
                        Else
                            a -= &H10
                            b = a \ &H8
                        End If
                        If b = &H1 Then
                            owner_cfg(j * 2 + 1).group(3) = True
                        Else
                            owner_cfg(j * 2 + 1).group(3) = False
                        End If
                        If b = 0 Then
                            b = a \ &H4
                        Else
                            a -= &H8
                            b = a \ &H4
                        End If
                        If b = &H1 Then
                            owner_cfg(j * 2 + 1).group(2) = True
                        Else
                            owner_cfg(j * 2 + 1).group(2) = False
                        End If
                        If b = 0 Then
                            b = a \ &H2
                        Else
                            a -= &H4
                            b = a \ &H2
                        End If
                        If b = &H1 Then
                            owner_cfg(j * 2 + 1).group(1) = True
                        Else
                            owner_cfg(j * 2 + 1).group(1) = False
                        End If
                        If b = 0 Then
                            b = a \ &H1
                        Else
                            a -= &H2
                            b = a \ &H1
                        End If
                        If b = &H1 Then
                            ' Bit 0 decides group(0) of the odd owner.
                            owner_cfg(j * 2 + 1).group(0) = True
                        Else
                            owner_cfg(j * 2 + 1).group(0) = False
                        End If

                        ' The first data byte belongs to the even owner of the pair.
                        a = Config(addr_steck - i * 4 - 2)
                        ' a is reloaded from the record, so the odd owner's stripped remainder
                        ' does not carry into the even owner's bits.
                        b = a \ &H80
                        If b = &H1 Then
                            owner_cfg(j * 2).group(7) = True
                        Else
                            owner_cfg(j * 2).group(7) = False
                        End If
                        If b = 0 Then
                            b = a \ OWNER8_PHONE_W8
                        Else
                            a -= &H80
                            b = a \ OWNER8_PHONE_W8
                        End If
                        If b = &H1 Then
                            owner_cfg(j * 2).group(6) = True
                        Else
                            owner_cfg(j * 2).group(6) = False
                        End If
                        If b = 0 Then
                            b = a \ &H20
                        Else
                            a -= OWNER8_PHONE_W8
                            b = a \ &H20
                        End If
                        If b = &H1 Then
                            owner_cfg(j * 2).group(5) = True
                        Else
                            owner_cfg(j * 2).group(5) = False
                        End If
                        If b = 0 Then
                            b = a \ &H10
                        Else
                            a -= &H20
                            b = a \ &H10
                        End If
                        If b = &H1 Then
                            owner_cfg(j * 2).group(4) = True
                        Else
                            owner_cfg(j * 2).group(4) = False
                        End If
                        If b = 0 Then
                            b = a \ &H8
                        Else
                            a -= &H10
                            b = a \ &H8
                        End If
                        If b = &H1 Then
                            owner_cfg(j * 2).group(3) = True
                        Else
                            owner_cfg(j * 2).group(3) = False
                        End If
                        If b = 0 Then
                            b = a \ &H4
                        Else
                            a -= &H8
                            b = a \ &H4
                        End If
                        If b = &H1 Then
                            owner_cfg(j * 2).group(2) = True
                        Else
                            owner_cfg(j * 2).group(2) = False
                        End If
                        If b = 0 Then
                            b = a \ &H2
                        Else
                            a -= &H4
                            b = a \ &H2
                        End If
                        If b = &H1 Then
                            owner_cfg(j * 2).group(1) = True
                        Else
                            owner_cfg(j * 2).group(1) = False
                        End If
                        If b = 0 Then
                            b = a \ &H1
                        Else
                            a -= &H2
                            b = a \ &H1
                        End If
                        If b = &H1 Then
                            ' Bit 0 of the first data byte gives group(0) of the even owner.
                            owner_cfg(j * 2).group(0) = True
                        Else
                            owner_cfg(j * 2).group(0) = False
                        End If
                        i = 511
                    End If
                Next
            Next


            '#########################################################
            '###################      termo      #####################
            '#########################################################
            For j = 0 To 7
                ' Wired sensor j's limits come from a separate key, DS1820_1_MIN_MAX_W + j.
                For i = 0 To 511
                    ' Wired sensor limits are keyed DS1820_1_MIN_MAX_W + j, with the same sign and
                    ' &H80 rule as the radio limits.
                    If Config(addr_steck - i * 4 - 0) = (DS1820_1_MIN_MAX_W + j * 1) \ &H100 And Config(addr_steck - i * 4 - 1) = (DS1820_1_MIN_MAX_W + j * 1) Mod &H100 Then
                        ' 0xEC (236) becomes -20 below, while 0x19 stays 25.
                        termo_cfg(j).Tmin = Config(addr_steck - i * 4 - 2)
                        If termo_cfg(j).Tmin > &H80 Then
                            termo_cfg(j).Tmin -= 256
                        ElseIf termo_cfg(j).Tmin = &H80 Then
                            termo_cfg(j).Tmin = DS1820_8_MIN_MAX_W
                        End If
                        termo_cfg(j).Tmax = Config(addr_steck - i * 4 - 3)
                        If termo_cfg(j).Tmax > &H80 Then
                            termo_cfg(j).Tmax -= 256
                        ElseIf termo_cfg(j).Tmax = &H80 Then
                            termo_cfg(j).Tmax = DS1820_8_MIN_MAX_W
                        End If

                        ' The first matching record decides both limits of sensor j.
                        i = 511
                    End If
                Next
            Next

            '##############################################################
            '##                      IBUTTON                            ###
            '##############################################################
            For j = 0 To 7
                ' k runs over the four parts in rising key order. Part 0's two bytes lead the
                ' 16-digit string.
                For k = 0 To 3
                    ' Each of the 32 sensor-code keys can cost up to 512 comparisons.
                    For i = 0 To 511
                        ' The key is 100 + 4j + k. Four records of two bytes give each sensor an
                        ' eight-byte code, shown as 16 hex digits, with the first data byte before
                        ' the second. The code is appended to and is never emptied here.
                        If Config(addr_steck - i * 4 - 0) = (100 + k + j * 8 \ 2) \ &H100 And Config(addr_steck - i * 4 - 1) = (100 + k + j * 8 \ 2) Mod &H100 Then
                            ' Hex gives one digit for values below 16, so a leading 0 keeps two
                            ' digits per byte: 10 becomes "0A". Digits come out upper case.
                            If Len(Hex(Config(addr_steck - i * 4 - 2))) Mod 2 = 1 Then
                                ' Bytes 0x0A and 0xFF give "0A" and "FF".
                                termo_cfg(j).code = termo_cfg(j).code & "0" & Hex(Config(addr_steck - i * 4 - 2))
                            Else
                                termo_cfg(j).code = termo_cfg(j).code & Hex(Config(addr_steck - i * 4 - 2))
                            End If
                            ' The second data byte follows the first. Record bytes 0x12 and 0x34
                            ' add "1234".
                            If Len(Hex(Config(addr_steck - i * 4 - 3))) Mod 2 = 1 Then
                                termo_cfg(j).code = termo_cfg(j).code & "0" & Hex(Config(addr_steck - i * 4 - 3))
                            Else
                                termo_cfg(j).code = termo_cfg(j).code & Hex(Config(addr_steck - i * 4 - 3))
                            End If
                            ' Only the first match counts. A duplicate key lower in the bank adds
                            ' nothing.
                            i = 511
                        End If
                    Next
                Next
            Next

            ' j up to 11 covers twelve iButtons, the same twelve that the six group records below
            ' fill.
            For j = 0 To 11
                For k = 0 To 2
                    ' Three parts per iButton give six bytes, twelve hex digits.
                    For i = 0 To 511
                        ' iButton keys count down from IBUTTON_1_W3: the key is IBUTTON_1_W3 - k +
                        ' 3j, with k from 0 to 2, which gives twelve hex digits per key. The last
                        ' data byte is written before the other one here, the reverse of the
                        ' sensor codes.
                        If Config(addr_steck - i * 4 - 0) = (IBUTTON_1_W3 - k + j * 6 \ 2) \ &H100 And Config(addr_steck - i * 4 - 1) = (IBUTTON_1_W3 - k + j * 6 \ 2) Mod &H100 Then
                            ' Second data byte first. Record bytes 0x12 and 0x34 add "3412".
                            If Len(Hex(Config(addr_steck - i * 4 - 3))) Mod 2 = 1 Then
                                IButton_cfg(j).code = IButton_cfg(j).code & "0" & Hex(Config(addr_steck - i * 4 - 3))
                            Else
                                IButton_cfg(j).code = IButton_cfg(j).code & Hex(Config(addr_steck - i * 4 - 3))
                            End If
                            ' The first data byte comes second, padded to two digits the same way.
                            If Len(Hex(Config(addr_steck - i * 4 - 2))) Mod 2 = 1 Then
                                IButton_cfg(j).code = IButton_cfg(j).code & "0" & Hex(Config(addr_steck - i * 4 - 2))
                            Else
                                IButton_cfg(j).code = IButton_cfg(j).code & Hex(Config(addr_steck - i * 4 - 2))
                            End If
                            i = 511
                        End If
                    Next
                Next
            Next

            ' Six pair records cover iButtons 0 to 11.
            For j = 0 To 5
                For i = 0 To 511
                    ' Key IBUTTON_1_2_GROUP_W + j covers iButtons 2j and 2j + 1, so j up to 5
                    ' covers all twelve. The last data byte goes to the odd entry.
                    If Config(addr_steck - i * 4 - 0) = (IBUTTON_1_2_GROUP_W + j * 1) \ &H100 And Config(addr_steck - i * 4 - 1) = (IBUTTON_1_2_GROUP_W + j * 1) Mod &H100 Then

                        ' IButton_cfg(j * 2 + 1) reaches index 11 at j = 5. Its group array needs
                        ' eight elements.
                        a = Config(addr_steck - i * 4 - 3)
                        b = a \ &H80
                        If b = &H1 Then
                            ' Bit 7 of the last data byte is group(7) of the odd iButton.
                            IButton_cfg(j * 2 + 1).group(7) = True
                        Else
                            IButton_cfg(j * 2 + 1).group(7) = False
                        End If
                        If b = 0 Then
                            b = a \ OWNER8_PHONE_W8
                        Else
                            a -= &H80
                            b = a \ OWNER8_PHONE_W8
                        End If
                        If b = &H1 Then
                            IButton_cfg(j * 2 + 1).group(6) = True
                        Else
                            IButton_cfg(j * 2 + 1).group(6) = False
                        End If
                        If b = 0 Then
                            b = a \ &H20
                        Else
                            a -= OWNER8_PHONE_W8
                            b = a \ &H20
                        End If
                        If b = &H1 Then
                            IButton_cfg(j * 2 + 1).group(5) = True
                        Else
                            IButton_cfg(j * 2 + 1).group(5) = False
                        End If
                        If b = 0 Then
                            b = a \ &H10
                        Else
                            a -= &H20
                            b = a \ &H10
                        End If
                        If b = &H1 Then
                            IButton_cfg(j * 2 + 1).group(4) = True
                        Else
                            IButton_cfg(j * 2 + 1).group(4) = False
                        End If
                        If b = 0 Then
                            b = a \ &H8
                        Else
                            a -= &H10
                            b = a \ &H8
                        End If
                        If b = &H1 Then
                            IButton_cfg(j * 2 + 1).group(3) = True
                        Else
                            IButton_cfg(j * 2 + 1).group(3) = False
                        End If
                        If b = 0 Then
                            b = a \ &H4
                        Else
                            a -= &H8
                            b = a \ &H4
                        End If
                        If b = &H1 Then
                            IButton_cfg(j * 2 + 1).group(2) = True
                        Else
                            IButton_cfg(j * 2 + 1).group(2) = False
                        End If
                        If b = 0 Then
                            b = a \ &H2
                        Else
                            a -= &H4
                            b = a \ &H2
                        End If
                        If b = &H1 Then
                            IButton_cfg(j * 2 + 1).group(1) = True
                        Else
                            IButton_cfg(j * 2 + 1).group(1) = False
                        End If
                        If b = 0 Then
                            b = a \ &H1
                        Else
                            a -= &H2
                            b = a \ &H1
                        End If
                        If b = &H1 Then
                            IButton_cfg(j * 2 + 1).group(0) = True
                        Else
                            IButton_cfg(j * 2 + 1).group(0) = False
                        End If


                        ' The first data byte gives the groups of the even iButton of the pair.
                        a = Config(addr_steck - i * 4 - 2)
                        ' Bit 7 of the first data byte is group(7) of the even iButton.
                        b = a \ &H80
                        If b = &H1 Then
                            IButton_cfg(j * 2).group(7) = True
                        Else
                            IButton_cfg(j * 2).group(7) = False
                        End If
                        If b = 0 Then
                            b = a \ OWNER8_PHONE_W8
                        Else
                            a -= &H80
                            b = a \ OWNER8_PHONE_W8
                        End If
                        If b = &H1 Then
                            IButton_cfg(j * 2).group(6) = True
                        Else
                            IButton_cfg(j * 2).group(6) = False
                        End If
                        If b = 0 Then
                            b = a \ &H20
                        Else
                            a -= OWNER8_PHONE_W8
                            b = a \ &H20
                        End If
                        If b = &H1 Then
                            IButton_cfg(j * 2).group(5) = True
                        Else
                            IButton_cfg(j * 2).group(5) = False
                        End If
                        If b = 0 Then
                            b = a \ &H10
                        Else
                            a -= &H20
                            b = a \ &H10
                        End If
                        If b = &H1 Then
                            IButton_cfg(j * 2).group(4) = True
                        Else
                            IButton_cfg(j * 2).group(4) = False
                        End If
                        If b = 0 Then
                            b = a \ &H8
                        Else
                            a -= &H10
                            b = a \ &H8
                        End If
                        If b = &H1 Then
                            IButton_cfg(j * 2).group(3) = True
                        Else
                            IButton_cfg(j * 2).group(3) = False
                        End If
                        If b = 0 Then
                            b = a \ &H4
                        Else
                            a -= &H8
                            b = a \ &H4
                        End If
                        If b = &H1 Then
                            IButton_cfg(j * 2).group(2) = True
                        Else
                            IButton_cfg(j * 2).group(2) = False
                        End If
                        If b = 0 Then
                            b = a \ &H2
                        Else
                            a -= &H4
                            b = a \ &H2
                        End If
                        If b = &H1 Then
                            IButton_cfg(j * 2).group(1) = True
                        Else
                            IButton_cfg(j * 2).group(1) = False
                        End If
                        If b = 0 Then
                            b = a \ &H1
                        Else
                            a -= &H2
                            b = a \ &H1
                        End If
                        If b = &H1 Then
                            IButton_cfg(j * 2).group(0) = True
                        Else
                            IButton_cfg(j * 2).group(0) = False
                        End If
                        i = 511
                    End If
                Next
            Next


            '##############################################################
            '##                      TERMO                          ###
            '##############################################################
            For j = 0 To 3
                ' Four pair records cover wired sensors 0 to 7.
                For i = 0 To 511
                    ' Group pairs for wired sensors under DS1820_1_2_GROUP_W + j. The last data
                    ' byte goes to sensor 2j + 1 and the first to sensor 2j.
                    If Config(addr_steck - i * 4 - 0) = (DS1820_1_2_GROUP_W + j * 1) \ &H100 And Config(addr_steck - i * 4 - 1) = (DS1820_1_2_GROUP_W + j * 1) Mod &H100 Then

                        ' The last data byte is decoded first, for sensor 2j + 1.
                        a = Config(addr_steck - i * 4 - 3)
                        b = a \ &H80
                        If b = &H1 Then
                            ' Bit 7 to group(7) of the odd sensor.
                            termo_cfg(j * 2 + 1).group(7) = True
                        Else
                            termo_cfg(j * 2 + 1).group(7) = False
                        End If
                        If b = 0 Then
                            b = a \ OWNER8_PHONE_W8
                        Else
                            a -= &H80
                            b = a \ OWNER8_PHONE_W8
                        End If
                        If b = &H1 Then
                            termo_cfg(j * 2 + 1).group(6) = True
                        Else
                            termo_cfg(j * 2 + 1).group(6) = False
                        End If
                        If b = 0 Then
                            b = a \ &H20
                        Else
                            a -= OWNER8_PHONE_W8
                            b = a \ &H20
                        End If
                        If b = &H1 Then
                            termo_cfg(j * 2 + 1).group(5) = True
                        Else
                            termo_cfg(j * 2 + 1).group(5) = False
                        End If
                        If b = 0 Then
                            b = a \ &H10
                        Else
                            a -= &H20
                            b = a \ &H10
                        End If
                        If b = &H1 Then
                            termo_cfg(j * 2 + 1).group(4) = True
                        Else
                            termo_cfg(j * 2 + 1).group(4) = False
                        End If
                        If b = 0 Then
                            b = a \ &H8
                        Else
                            a -= &H10
                            b = a \ &H8
                        End If
                        If b = &H1 Then
                            termo_cfg(j * 2 + 1).group(3) = True
                        Else
                            termo_cfg(j * 2 + 1).group(3) = False
                        End If
                        If b = 0 Then
                            b = a \ &H4
                        Else
                            a -= &H8
                            b = a \ &H4
                        End If
                        If b = &H1 Then
                            termo_cfg(j * 2 + 1).group(2) = True
                        Else
                            termo_cfg(j * 2 + 1).group(2) = False
                        End If
                        If b = 0 Then
                            b = a \ &H2
                        Else
                            a -= &H4
                            b = a \ &H2
                        End If
                        If b = &H1 Then
                            termo_cfg(j * 2 + 1).group(1) = True
                        Else
                            termo_cfg(j * 2 + 1).group(1) = False
                        End If
                        If b = 0 Then
                            b = a \ &H1
                        Else
                            a -= &H2
                            b = a \ &H1
                        End If
                        If b = &H1 Then
                            termo_cfg(j * 2 + 1).group(0) = True
                        Else
                            termo_cfg(j * 2 + 1).group(0) = False
                        End If


                        ' Reloaded from the first data byte, so the even sensor starts from a full
                        ' byte.
                        a = Config(addr_steck - i * 4 - 2)
                        b = a \ &H80
                        If b = &H1 Then
                            termo_cfg(j * 2).group(7) = True
                        Else
                            termo_cfg(j * 2).group(7) = False
                        End If
                        If b = 0 Then
                            b = a \ OWNER8_PHONE_W8
                        Else
                            a -= &H80
                            b = a \ OWNER8_PHONE_W8
                        End If
                        If b = &H1 Then
                            termo_cfg(j * 2).group(6) = True
                        Else
                            termo_cfg(j * 2).group(6) = False
                        End If
                        If b = 0 Then
                            b = a \ &H20
                        Else
                            a -= OWNER8_PHONE_W8
                            b = a \ &H20
                        End If
                        If b = &H1 Then
                            termo_cfg(j * 2).group(5) = True
                        Else
                            termo_cfg(j * 2).group(5) = False
                        End If
                        If b = 0 Then
                            b = a \ &H10
                        Else
                            a -= &H20
                            b = a \ &H10
                        End If
                        If b = &H1 Then
                            termo_cfg(j * 2).group(4) = True
                        Else
                            termo_cfg(j * 2).group(4) = False
                        End If
                        If b = 0 Then
                            b = a \ &H8
                        Else
                            a -= &H10
                            b = a \ &H8
                        End If
                        If b = &H1 Then
                            termo_cfg(j * 2).group(3) = True
                        Else
                            termo_cfg(j * 2).group(3) = False
                        End If
                        If b = 0 Then
                            b = a \ &H4
                        Else
                            a -= &H8
                            b = a \ &H4
                        End If
                        If b = &H1 Then
                            termo_cfg(j * 2).group(2) = True
                        Else
                            termo_cfg(j * 2).group(2) = False
                        End If
                        If b = 0 Then
                            b = a \ &H2
                        Else
                            a -= &H4
                            b = a \ &H2
                        End If
                        If b = &H1 Then
                            termo_cfg(j * 2).group(1) = True
                        Else
                            termo_cfg(j * 2).group(1) = False
                        End If
                        If b = 0 Then
                            b = a \ &H1
                        Else
                            a -= &H2
                            b = a \ &H1
                        End If
                        If b = &H1 Then
                            termo_cfg(j * 2).group(0) = True
                        Else
                            termo_cfg(j * 2).group(0) = False
                        End If
                        i = 511
                    End If
                Next
            Next

            '#########################################################
            '###################      tamper      ####################
            '#########################################################

            For i = 0 To 511
                ' In the tamper record, the last data byte gives vxod_cfg(9).group and the first
                ' gives vxod_cfg(8).group, bit n to group(n).
                If Config(addr_steck - i * 4 - 0) = &H0 And Config(addr_steck - i * 4 - 1) = TAMPER_220_GROUP_W Then
                    ' vxod_cfg(9).group and vxod_cfg(8).group come only from this record. If it is
                    ' missing, they keep their earlier contents.
                    a = Config(addr_steck - i * 4 - 3)
                    b = a \ &H80
                    If b = &H1 Then
                        ' Bit 7 of the last data byte sets group(7) of item 9.
                        vxod_cfg(9).group(7) = True
                    Else
                        vxod_cfg(9).group(7) = False
                    End If
                    If b = 0 Then
                        b = a \ OWNER8_PHONE_W8
                    Else
                        a -= &H80
                        b = a \ OWNER8_PHONE_W8
                    End If
                    If b = &H1 Then
                        vxod_cfg(9).group(6) = True
                    Else
                        vxod_cfg(9).group(6) = False
                    End If
                    If b = 0 Then
                        b = a \ &H20
                    Else
                        a -= OWNER8_PHONE_W8
                        b = a \ &H20
                    End If
                    If b = &H1 Then
                        vxod_cfg(9).group(5) = True
                    Else
                        vxod_cfg(9).group(5) = False
                    End If
                    If b = 0 Then
                        b = a \ &H10
                    Else
                        a -= &H20
                        b = a \ &H10
                    End If
                    If b = &H1 Then
                        vxod_cfg(9).group(4) = True
                    Else
                        vxod_cfg(9).group(4) = False
                    End If
                    If b = 0 Then
                        b = a \ &H8
                    Else
                        a -= &H10
                        b = a \ &H8
                    End If
                    If b = &H1 Then
                        vxod_cfg(9).group(3) = True
                    Else
                        vxod_cfg(9).group(3) = False
                    End If
                    If b = 0 Then
                        b = a \ &H4
                    Else
                        a -= &H8
                        b = a \ &H4
                    End If
                    If b = &H1 Then
                        vxod_cfg(9).group(2) = True
                    Else
                        vxod_cfg(9).group(2) = False
                    End If
                    If b = 0 Then
                        b = a \ &H2
                    Else
                        a -= &H4
                        b = a \ &H2
                    End If
                    If b = &H1 Then
                        vxod_cfg(9).group(1) = True
                    Else
                        vxod_cfg(9).group(1) = False
                    End If
                    If b = 0 Then
                        b = a \ &H1
                    Else
                        a -= &H2
                        b = a \ &H1
                    End If
                    If b = &H1 Then
                        vxod_cfg(9).group(0) = True
                    Else
                        vxod_cfg(9).group(0) = False
                    End If


                    ' The first data byte belongs to item 8.
                    a = Config(addr_steck - i * 4 - 2)
                    ' Bit 7 of the first data byte sets group(7) of item 8.
                    b = a \ &H80
                    If b = &H1 Then
                        vxod_cfg(8).group(7) = True
                    Else
                        vxod_cfg(8).group(7) = False
                    End If
                    If b = 0 Then
                        b = a \ OWNER8_PHONE_W8
                    Else
                        a -= &H80
                        b = a \ OWNER8_PHONE_W8
                    End If
                    If b = &H1 Then
                        vxod_cfg(8).group(6) = True
                    Else
                        vxod_cfg(8).group(6) = False
                    End If
                    If b = 0 Then
                        b = a \ &H20
                    Else
                        a -= OWNER8_PHONE_W8
                        b = a \ &H20
                    End If
                    If b = &H1 Then
                        vxod_cfg(8).group(5) = True
                    Else
                        vxod_cfg(8).group(5) = False
                    End If
                    If b = 0 Then
                        b = a \ &H10
                    Else
                        a -= &H20
                        b = a \ &H10
                    End If
                    If b = &H1 Then
                        vxod_cfg(8).group(4) = True
                    Else
                        vxod_cfg(8).group(4) = False
                    End If
                    If b = 0 Then
                        b = a \ &H8
                    Else
                        a -= &H10
                        b = a \ &H8
                    End If
                    If b = &H1 Then
                        vxod_cfg(8).group(3) = True
                    Else
                        vxod_cfg(8).group(3) = False
                    End If
                    If b = 0 Then
                        b = a \ &H4
                    Else
                        a -= &H8
                        b = a \ &H4
                    End If
                    If b = &H1 Then
                        vxod_cfg(8).group(2) = True
                    Else
                        vxod_cfg(8).group(2) = False
                    End If
                    If b = 0 Then
                        b = a \ &H2
                    Else
                        a -= &H4
                        b = a \ &H2
                    End If
                    If b = &H1 Then
                        vxod_cfg(8).group(1) = True
                    Else
                        vxod_cfg(8).group(1) = False
                    End If
                    If b = 0 Then
                        b = a \ &H1
                    Else
                        a -= &H2
                        b = a \ &H1
                    End If
                    If b = &H1 Then
                        vxod_cfg(8).group(0) = True
                    Else
                        vxod_cfg(8).group(0) = False
                    End If
                    ' One tamper record decides both entries. A second copy lower in the bank is
                    ' ignored.
                    i = 511
                End If
            Next


            '#########################################################
            '###################      OWNER      #####################
            '#########################################################
            For i = 0 To 511
                ' The last data byte carries the per-owner disarm-by-SMS flags and the first the
                ' arm-by-SMS flags, bit n for owner n.
                If Config(addr_steck - i * 4 - 0) = &H0 And Config(addr_steck - i * 4 - 1) = SMS_ARM_DISARM_W Then
                    ' sms_disarm is read first, from the last data byte.
                    a = Config(addr_steck - i * 4 - 3)
                    b = a \ &H80
                    If b = &H1 Then
                        ' Bit 7 is owner 7, as in all per-owner bytes.
                        owner_cfg(7).sms_disarm = True
                    Else
                        owner_cfg(7).sms_disarm = False
                    End If
                    If b = 0 Then
                        b = a \ OWNER8_PHONE_W8
                    Else
                        a -= &H80
                        b = a \ OWNER8_PHONE_W8
                    End If
                    If b = &H1 Then
                        owner_cfg(6).sms_disarm = True
                    Else
                        owner_cfg(6).sms_disarm = False
                    End If
                    If b = 0 Then
                        b = a \ &H20
                    Else
                        a -= OWNER8_PHONE_W8
                        b = a \ &H20
                    End If
                    If b = &H1 Then
                        owner_cfg(5).sms_disarm = True
                    Else
                        owner_cfg(5).sms_disarm = False
                    End If
                    If b = 0 Then
                        b = a \ &H10
                    Else
                        a -= &H20
                        b = a \ &H10
                    End If
                    If b = &H1 Then
                        owner_cfg(4).sms_disarm = True
                    Else
                        owner_cfg(4).sms_disarm = False
                    End If
                    If b = 0 Then
                        b = a \ &H8
                    Else
                        a -= &H10
                        b = a \ &H8
                    End If
                    If b = &H1 Then
                        owner_cfg(3).sms_disarm = True
                    Else
                        owner_cfg(3).sms_disarm = False
                    End If
                    If b = 0 Then
                        b = a \ &H4
                    Else
                        a -= &H8
                        b = a \ &H4
                    End If
                    If b = &H1 Then
                        owner_cfg(2).sms_disarm = True
                    Else
                        owner_cfg(2).sms_disarm = False
                    End If
                    If b = 0 Then
                        b = a \ &H2
                    Else
                        a -= &H4
                        b = a \ &H2
                    End If
                    If b = &H1 Then
                        owner_cfg(1).sms_disarm = True
                    Else
                        owner_cfg(1).sms_disarm = False
                    End If
                    If b = 0 Then
                        b = a \ &H1
                    Else
                        a -= &H2
                        b = a \ &H1
                    End If
                    If b = &H1 Then
                        owner_cfg(0).sms_disarm = True
                    Else
                        owner_cfg(0).sms_disarm = False
                    End If

                    ' Arm flags from the first data byte.
                    a = Config(addr_steck - i * 4 - 2)
                    ' The first data byte is reloaded for the arm flags.
                    b = a \ &H80
                    If b = &H1 Then
                        owner_cfg(7).sms_arm = True
                    Else
                        owner_cfg(7).sms_arm = False
                    End If
                    If b = 0 Then
                        b = a \ OWNER8_PHONE_W8
                    Else
                        a -= &H80
                        b = a \ OWNER8_PHONE_W8
                    End If
                    If b = &H1 Then
                        owner_cfg(6).sms_arm = True
                    Else
                        owner_cfg(6).sms_arm = False
                    End If
                    If b = 0 Then
                        b = a \ &H20
                    Else
                        a -= OWNER8_PHONE_W8
                        b = a \ &H20
                    End If
                    If b = &H1 Then
                        owner_cfg(5).sms_arm = True
                    Else
                        owner_cfg(5).sms_arm = False
                    End If
                    If b = 0 Then
                        b = a \ &H10
                    Else
                        a -= &H20
                        b = a \ &H10
                    End If
                    If b = &H1 Then
                        owner_cfg(4).sms_arm = True
                    Else
                        owner_cfg(4).sms_arm = False
                    End If
                    If b = 0 Then
                        b = a \ &H8
                    Else
                        a -= &H10
                        b = a \ &H8
                    End If
                    If b = &H1 Then
                        owner_cfg(3).sms_arm = True
                    Else
                        owner_cfg(3).sms_arm = False
                    End If
                    If b = 0 Then
                        b = a \ &H4
                    Else
                        a -= &H8
                        b = a \ &H4
                    End If
                    If b = &H1 Then
                        owner_cfg(2).sms_arm = True
                    Else
                        owner_cfg(2).sms_arm = False
                    End If
                    If b = 0 Then
                        b = a \ &H2
                    Else
                        a -= &H4
                        b = a \ &H2
                    End If
                    If b = &H1 Then
                        owner_cfg(1).sms_arm = True
                    Else
                        owner_cfg(1).sms_arm = False
                    End If
                    If b = 0 Then
                        b = a \ &H1
                    Else
                        a -= &H2
                        b = a \ &H1
                    End If
                    If b = &H1 Then
                        owner_cfg(0).sms_arm = True
                    Else
                        owner_cfg(0).sms_arm = False
                    End If
                    ' A missing SMS_ARM_DISARM_W record leaves sms_arm and sms_disarm as they were
                    ' for all owners.
                    i = 511
                End If
            Next
            ' Separate scan for the ring and all_sms record.
            For i = 0 To 511
                ' The last data byte gives the ring flags and the first the all_sms flags, bit n
                ' for owner n.
                If Config(addr_steck - i * 4 - 0) = &H0 And Config(addr_steck - i * 4 - 1) = SMS_RING_W Then
                    ' The ring flags of each owner come from the last data byte.
                    a = Config(addr_steck - i * 4 - 3)
                    b = a \ &H80
                    If b = &H1 Then
                        owner_cfg(7).ring = True
                    Else
                        owner_cfg(7).ring = False
                    End If
                    If b = 0 Then
                        b = a \ OWNER8_PHONE_W8
                    Else
                        a -= &H80
                        b = a \ OWNER8_PHONE_W8
                    End If
                    If b = &H1 Then
                        owner_cfg(6).ring = True
                    Else
                        owner_cfg(6).ring = False
                    End If
                    If b = 0 Then
                        b = a \ &H20
                    Else
                        a -= OWNER8_PHONE_W8
                        b = a \ &H20
                    End If
                    If b = &H1 Then
                        owner_cfg(5).ring = True
                    Else
                        owner_cfg(5).ring = False
                    End If
                    If b = 0 Then
                        b = a \ &H10
                    Else
                        a -= &H20
                        b = a \ &H10
                    End If
                    If b = &H1 Then
                        owner_cfg(4).ring = True
                    Else
                        owner_cfg(4).ring = False
                    End If
                    If b = 0 Then
                        b = a \ &H8
                    Else
                        a -= &H10
                        b = a \ &H8
                    End If
                    If b = &H1 Then
                        owner_cfg(3).ring = True
                    Else
                        owner_cfg(3).ring = False
                    End If
                    If b = 0 Then
                        b = a \ &H4
                    Else
                        a -= &H8
                        b = a \ &H4
                    End If
                    If b = &H1 Then
                        owner_cfg(2).ring = True
                    Else
                        owner_cfg(2).ring = False
                    End If
                    If b = 0 Then
                        b = a \ &H2
                    Else
                        a -= &H4
                        b = a \ &H2
                    End If
                    If b = &H1 Then
                        owner_cfg(1).ring = True
                    Else
                        owner_cfg(1).ring = False
                    End If
                    If b = 0 Then
                        b = a \ &H1
                    Else
                        a -= &H2
                        b = a \ &H1
                    End If
                    If b = &H1 Then
                        owner_cfg(0).ring = True
                    Else
                        owner_cfg(0).ring = False
                    End If

                    ' all_sms flags from the first data byte.
                    a = Config(addr_steck - i * 4 - 2)
                    ' The first data byte gives all_sms for each owner.
                    b = a \ &H80
                    If b = &H1 Then
                        owner_cfg(7).all_sms = True
                    Else
                        owner_cfg(7).all_sms = False
                    End If
                    If b = 0 Then
                        b = a \ OWNER8_PHONE_W8
                    Else
                        a -= &H80
                        b = a \ OWNER8_PHONE_W8
                    End If
                    If b = &H1 Then
                        owner_cfg(6).all_sms = True
                    Else
                        owner_cfg(6).all_sms = False
                    End If
                    If b = 0 Then
                        b = a \ &H20
                    Else
                        a -= OWNER8_PHONE_W8
                        b = a \ &H20
                    End If
                    If b = &H1 Then
                        owner_cfg(5).all_sms = True
                    Else
                        owner_cfg(5).all_sms = False
                    End If
                    If b = 0 Then
                        b = a \ &H10
                    Else
                        a -= &H20
                        b = a \ &H10
                    End If
                    If b = &H1 Then
                        owner_cfg(4).all_sms = True
                    Else
                        owner_cfg(4).all_sms = False
                    End If
                    If b = 0 Then
                        b = a \ &H8
                    Else
                        a -= &H10
                        b = a \ &H8
                    End If
                    If b = &H1 Then
                        owner_cfg(3).all_sms = True
                    Else
                        owner_cfg(3).all_sms = False
                    End If
                    If b = 0 Then
                        b = a \ &H4
                    Else
                        a -= &H8
                        b = a \ &H4
                    End If
                    If b = &H1 Then
                        owner_cfg(2).all_sms = True
                    Else
                        owner_cfg(2).all_sms = False
                    End If
                    If b = 0 Then
                        b = a \ &H2
                    Else
                        a -= &H4
                        b = a \ &H2
                    End If
                    If b = &H1 Then
                        owner_cfg(1).all_sms = True
                    Else
                        owner_cfg(1).all_sms = False
                    End If
                    If b = 0 Then
                        b = a \ &H1
                    Else
                        a -= &H2
                        b = a \ &H1
                    End If
                    If b = &H1 Then
                        owner_cfg(0).all_sms = True
                    Else
                        owner_cfg(0).all_sms = False
                    End If
                    ' If the record is missing, the ring and all_sms flags keep their earlier
                    ' values.
                    i = 511
                End If
            Next
            ' The arm delays and the answer flags share this one record.
            For i = 0 To 511
                ' The last data byte packs two 3-bit indexes. Bits 6 to 4 go to
                ' ComboBox_1W_arm_delay and bits 2 to 0 to ComboBox_485_arm_delay. Bits 7 and 3
                ' are only stepped over. Bits 6 to 4 of 011 give index 3.
                If Config(addr_steck - i * 4 - 0) = &H0 And Config(addr_steck - i * 4 - 1) = ANSWER_ARM_PARAMETER_W Then
                    a = Config(addr_steck - i * 4 - 3)
                    ' Bit 6 adds 4, bit 5 adds 2 and bit 4 adds 1, so c runs from 0 to 7.
                    c = 0


                    ' Bit 7 is only stepped over here.
                    b = a \ &H80
                    If b = &H1 Then
                    Else
                    End If
                    If b = 0 Then
                        b = a \ OWNER8_PHONE_W8
                    Else
                        a -= &H80
                        b = a \ OWNER8_PHONE_W8
                    End If
                    If b = &H1 Then
                        ' With a = 0x35 (0011 0101), bits 6 to 4 are 011, so c = 3. Bits 2 to 0
                        ' are 101, so the second combo box gets 5.
                        c += 4
                    Else
                    End If
                    If b = 0 Then
                        b = a \ &H20
                    Else
                        a -= OWNER8_PHONE_W8
                        b = a \ &H20
                    End If
                    If b = &H1 Then
                        c += 2
                    Else
                    End If
                    If b = 0 Then
                        b = a \ &H10
                    Else
                        a -= &H20
                        b = a \ &H10
                    End If
                    If b = &H1 Then
                        ' After this step, c holds bits 6 to 4 as a value from 0 to 7.
                        c += 1
                    Else
                    End If
                    ' c goes straight to SelectedIndex, so the list needs as many items as the
                    ' largest stored value plus one, or the load stops in the Catch.
                    ComboBox_1W_arm_delay.SelectedIndex = c

                    ' Reset so that the second index holds only bits 2 to 0.
                    c = 0
                    ' Continues from the same a, so the second index only reads bits left after
                    ' bits 7 to 4 were removed.
                    If b = 0 Then
                        b = a \ &H8
                    Else
                        a -= &H10
                        b = a \ &H8
                    End If
                    If b = &H1 Then
                    Else
                    End If
                    If b = 0 Then
                        b = a \ &H4
                    Else
                        a -= &H8
                        b = a \ &H4
                    End If
                    If b = &H1 Then
                        ' Bit 2 is worth 4 in the second index, as bit 6 was in the first.
                        c += 4
                    Else
                    End If
                    If b = 0 Then
                        b = a \ &H2
                    Else
                        a -= &H4
                        b = a \ &H2
                    End If
                    If b = &H1 Then
                        c += 2
                    Else
                    End If
                    If b = 0 Then
                        b = a \ &H1
                    Else
                        a -= &H2
                        b = a \ &H1
                    End If
                    If b = &H1 Then
                        ' Bit 0 adds 1, so c ends between 0 and 7.
                        c += 1
                    Else
                    End If
                    ' Same index rule as the first combo box.
                    ComboBox_485_arm_delay.SelectedIndex = c


                    ' The first data byte gives the answer flags, bit n for owner n.
                    a = Config(addr_steck - i * 4 - 2)
                    ' The answer flags come from the first data byte, bit n for owner n.
                    b = a \ &H80
                    If b = &H1 Then
                        owner_cfg(7).answer = True
                    Else
                        owner_cfg(7).answer = False
                    End If
                    If b = 0 Then
                        b = a \ OWNER8_PHONE_W8
                    Else
                        a -= &H80
                        b = a \ OWNER8_PHONE_W8
                    End If
                    If b = &H1 Then
                        owner_cfg(6).answer = True
                    Else
                        owner_cfg(6).answer = False
                    End If
                    If b = 0 Then
                        b = a \ &H20
                    Else
                        a -= OWNER8_PHONE_W8
                        b = a \ &H20
                    End If
                    If b = &H1 Then
                        owner_cfg(5).answer = True
                    Else
                        owner_cfg(5).answer = False
                    End If
                    If b = 0 Then
                        b = a \ &H10
                    Else
                        a -= &H20
                        b = a \ &H10
                    End If
                    If b = &H1 Then
                        owner_cfg(4).answer = True
                    Else
                        owner_cfg(4).answer = False
                    End If
                    If b = 0 Then
                        b = a \ &H8
                    Else
                        a -= &H10
                        b = a \ &H8
                    End If
                    If b = &H1 Then
                        owner_cfg(3).answer = True
                    Else
                        owner_cfg(3).answer = False
                    End If
                    If b = 0 Then
                        b = a \ &H4
                    Else
                        a -= &H8
                        b = a \ &H4
                    End If
                    If b = &H1 Then
                        owner_cfg(2).answer = True
                    Else
                        owner_cfg(2).answer = False
                    End If
                    If b = 0 Then
                        b = a \ &H2
                    Else
                        a -= &H4
                        b = a \ &H2
                    End If
                    If b = &H1 Then
                        owner_cfg(1).answer = True
                    Else
                        owner_cfg(1).answer = False
                    End If
                    If b = 0 Then
                        b = a \ &H1
                    Else
                        a -= &H2
                        b = a \ &H1
                    End If
                    If b = &H1 Then
                        owner_cfg(0).answer = True
                    Else
                        owner_cfg(0).answer = False
                    End If
                    ' A missing ANSWER_ARM_PARAMETER_W record leaves both combo boxes and all
                    ' answer flags untouched.
                    i = 511
                End If
            Next

            '#########################################################
            '###################      RADIO      #####################
            '#########################################################
            For j = 0 To 7
                ' Eight pair records cover the sixteen radio entries.
                For i = 0 To 511
                    ' Radio group pairs under RADIO_1_2_GROUP_W + j. The last data byte fills
                    ' radio 2j + 1 and the first radio 2j, so j up to 7 covers all 16.
                    If Config(addr_steck - i * 4 - 0) = (RADIO_1_2_GROUP_W + j * 1) \ &H100 And Config(addr_steck - i * 4 - 1) = (RADIO_1_2_GROUP_W + j * 1) Mod &H100 Then
                        ' radio_cfg(j * 2 + 1) reaches 15 at j = 7. Its group array needs eight
                        ' elements.
                        a = Config(addr_steck - i * 4 - 3)
                        b = a \ &H80
                        If b = &H1 Then
                            radio_cfg(j * 2 + 1).group(7) = True
                        Else
                            radio_cfg(j * 2 + 1).group(7) = False
                        End If
                        If b = 0 Then
                            b = a \ OWNER8_PHONE_W8
                        Else
                            a -= &H80
                            b = a \ OWNER8_PHONE_W8
                        End If
                        If b = &H1 Then
                            radio_cfg(j * 2 + 1).group(6) = True
                        Else
                            radio_cfg(j * 2 + 1).group(6) = False
                        End If
                        If b = 0 Then
                            b = a \ &H20
                        Else
                            a -= OWNER8_PHONE_W8
                            b = a \ &H20
                        End If
                        If b = &H1 Then
                            radio_cfg(j * 2 + 1).group(5) = True
                        Else
                            radio_cfg(j * 2 + 1).group(5) = False
                        End If
                        If b = 0 Then
                            b = a \ &H10
                        Else
                            a -= &H20
                            b = a \ &H10
                        End If
                        If b = &H1 Then
                            radio_cfg(j * 2 + 1).group(4) = True
                        Else
                            radio_cfg(j * 2 + 1).group(4) = False
                        End If
                        If b = 0 Then
                            b = a \ &H8
                        Else
                            a -= &H10
                            b = a \ &H8
                        End If
                        If b = &H1 Then
                            radio_cfg(j * 2 + 1).group(3) = True
                        Else
                            radio_cfg(j * 2 + 1).group(3) = False
                        End If
                        If b = 0 Then
                            b = a \ &H4
                        Else
                            a -= &H8
                            b = a \ &H4
                        End If
                        If b = &H1 Then
                            radio_cfg(j * 2 + 1).group(2) = True
                        Else
                            radio_cfg(j * 2 + 1).group(2) = False
                        End If
                        If b = 0 Then
                            b = a \ &H2
                        Else
                            a -= &H4
                            b = a \ &H2
                        End If
                        If b = &H1 Then
                            radio_cfg(j * 2 + 1).group(1) = True
                        Else
                            radio_cfg(j * 2 + 1).group(1) = False
                        End If
                        If b = 0 Then
                            b = a \ &H1
                        Else
                            a -= &H2
                            b = a \ &H1
                        End If
                        If b = &H1 Then
                            radio_cfg(j * 2 + 1).group(0) = True
                        Else
                            radio_cfg(j * 2 + 1).group(0) = False
                        End If

                        ' The first data byte is reloaded for the even radio.
                        a = Config(addr_steck - i * 4 - 2)
                        b = a \ &H80
                        If b = &H1 Then
                            radio_cfg(j * 2).group(7) = True
                        Else
                            radio_cfg(j * 2).group(7) = False
                        End If
                        If b = 0 Then
                            b = a \ OWNER8_PHONE_W8
                        Else
                            a -= &H80
                            b = a \ OWNER8_PHONE_W8
                        End If
                        If b = &H1 Then
                            radio_cfg(j * 2).group(6) = True
                        Else
                            radio_cfg(j * 2).group(6) = False
                        End If
                        If b = 0 Then
                            b = a \ &H20
                        Else
                            a -= OWNER8_PHONE_W8
                            b = a \ &H20
                        End If
                        If b = &H1 Then
                            radio_cfg(j * 2).group(5) = True
                        Else
                            radio_cfg(j * 2).group(5) = False
                        End If
                        If b = 0 Then
                            b = a \ &H10
                        Else
                            a -= &H20
                            b = a \ &H10
                        End If
                        If b = &H1 Then
                            radio_cfg(j * 2).group(4) = True
                        Else
                            radio_cfg(j * 2).group(4) = False
                        End If
                        If b = 0 Then
                            b = a \ &H8
                        Else
                            a -= &H10
                            b = a \ &H8
                        End If
                        If b = &H1 Then
                            radio_cfg(j * 2).group(3) = True
                        Else
                            radio_cfg(j * 2).group(3) = False
                        End If
                        If b = 0 Then
                            b = a \ &H4
                        Else
                            a -= &H8
                            b = a \ &H4
                        End If
                        If b = &H1 Then
                            radio_cfg(j * 2).group(2) = True
                        Else
                            radio_cfg(j * 2).group(2) = False
                        End If
                        If b = 0 Then
                            b = a \ &H2
                        Else
                            a -= &H4
                            b = a \ &H2
                        End If
                        If b = &H1 Then
                            radio_cfg(j * 2).group(1) = True
                        Else
                            radio_cfg(j * 2).group(1) = False
                        End If
                        If b = 0 Then
                            b = a \ &H1
                        Else
                            a -= &H2
                            b = a \ &H1
                        End If
                        If b = &H1 Then
                            radio_cfg(j * 2).group(0) = True
                        Else
                            radio_cfg(j * 2).group(0) = False
                        End If
                        ' Ends the scan for this pair once the first copy is decoded.
                        i = 511
                    End If
                Next
            Next

            ' Radio codes are rebuilt by appending, like the sensor and iButton codes.
            For j = 0 To 15
                For k = 0 To 1
                    ' Up to 512 comparisons for each of the 32 radio-code keys.
                    For i = 0 To 511
                        ' The key is 192 + 2j + k. Two records per radio give eight hex digits,
                        ' with the first data byte before the second and each byte padded to two
                        ' digits.
                        If Config(addr_steck - i * 4 - 0) = (192 + k + j * 4 \ 2) \ &H100 And Config(addr_steck - i * 4 - 1) = (192 + k + j * 4 \ 2) Mod &H100 Then
                            ' Radio 15 uses keys 222 and 223. Byte 0x0B adds "0B".
                            If Len(Hex(Config(addr_steck - i * 4 - 2))) Mod 2 = 1 Then
                                radio_cfg(j).code = radio_cfg(j).code & "0" & Hex(Config(addr_steck - i * 4 - 2))
                            Else
                                radio_cfg(j).code = radio_cfg(j).code & Hex(Config(addr_steck - i * 4 - 2))
                            End If
                            ' The second data byte follows the first, so bytes 0xAB and 0x01 add
                            ' "AB01".
                            If Len(Hex(Config(addr_steck - i * 4 - 3))) Mod 2 = 1 Then
                                radio_cfg(j).code = radio_cfg(j).code & "0" & Hex(Config(addr_steck - i * 4 - 3))
                            Else
                                radio_cfg(j).code = radio_cfg(j).code & Hex(Config(addr_steck - i * 4 - 3))
                            End If
                            i = 511
                        End If
                    Next
                Next
            Next

            ' Four records hold the heating thresholds of the eight wired sensors.
            For j = 0 To 3
                For i = 0 To 511
                    ' Heating thresholds for a pair of wired sensors. The first data byte is
                    ' sensor 2j and the second sensor 2j + 1, with the same sign and &H80 rule as
                    ' the limits.
                    If Config(addr_steck - i * 4 - 0) = (DS1820_1_2_T_NAGREV_W + j * 1) \ &H100 And Config(addr_steck - i * 4 - 1) = (DS1820_1_2_T_NAGREV_W + j * 1) Mod &H100 Then
                        ' 0xFB becomes -5, while 0x14 stays 20.
                        termo_cfg(j * 2 + 0).Tn = Config(addr_steck - i * 4 - 2)
                        If termo_cfg(j * 2 + 0).Tn > &H80 Then
                            termo_cfg(j * 2 + 0).Tn -= 256
                        ElseIf termo_cfg(j * 2 + 0).Tn = &H80 Then
                            termo_cfg(j * 2 + 0).Tn = DS1820_8_MIN_MAX_W
                        End If
                        ' The second data byte is sensor 2j + 1, with the same sign rule.
                        termo_cfg(j * 2 + 1).Tn = Config(addr_steck - i * 4 - 3)
                        If termo_cfg(j * 2 + 1).Tn > &H80 Then
                            termo_cfg(j * 2 + 1).Tn -= 256
                        ElseIf termo_cfg(j * 2 + 1).Tn = &H80 Then
                            termo_cfg(j * 2 + 1).Tn = DS1820_8_MIN_MAX_W
                        End If

                        i = 511
                    End If
                Next
            Next

            ' Eight records cover the sixteen radio heating thresholds.
            For j = 0 To 7
                For i = 0 To 511
                    ' Same pairing and sign rule for the radio heating thresholds.
                    If Config(addr_steck - i * 4 - 0) = (RADIO_1_2_T_NAGREV_W + j * 1) \ &H100 And Config(addr_steck - i * 4 - 1) = (RADIO_1_2_T_NAGREV_W + j * 1) Mod &H100 Then
                        ' The first data byte is radio 2j. 0xF0 becomes -16.
                        radio_cfg(j * 2 + 0).Tn = Config(addr_steck - i * 4 - 2)
                        If radio_cfg(j * 2 + 0).Tn > &H80 Then
                            radio_cfg(j * 2 + 0).Tn -= 256
                        ElseIf radio_cfg(j * 2 + 0).Tn = &H80 Then
                            radio_cfg(j * 2 + 0).Tn = DS1820_8_MIN_MAX_W
                        End If
                        radio_cfg(j * 2 + 1).Tn = Config(addr_steck - i * 4 - 3)
                        If radio_cfg(j * 2 + 1).Tn > &H80 Then
                            radio_cfg(j * 2 + 1).Tn -= 256
                        ElseIf radio_cfg(j * 2 + 1).Tn = &H80 Then
                            radio_cfg(j * 2 + 1).Tn = DS1820_8_MIN_MAX_W
                        End If

                        ' One record decides both radios of the pair.
                        i = 511
                    End If
                Next
            Next

            ' Four records give the silent, _24h and delay settings of inputs 0 to 7.
            For j = 0 To 3
                For i = 0 To 511
                    ' One parameter byte per input: bit 7 silent, bit 6 _24h, bits 5 to 3 not
                    ' used, and bits 2 to 0 the delay, 0 to 7. The last data byte is input 2j + 1
                    ' and the first input 2j. Low bits 110 give a delay of 6.
                    If Config(addr_steck - i * 4 - 0) = (IN_1_2_PARAMETER_W + j * 1) \ &H100 And Config(addr_steck - i * 4 - 1) = (IN_1_2_PARAMETER_W + j * 1) Mod &H100 Then
                        ' a = 0xC6 (1100 0110) sets silent and _24h and gives a delay of 6.
                        a = Config(addr_steck - i * 4 - 3)
                        b = a \ &H80
                        If b = &H1 Then
                            ' Bit 7 sets silent on the odd input.
                            vxod_cfg(j * 2 + 1).silent = True
                        Else
                            vxod_cfg(j * 2 + 1).silent = False
                        End If
                        If b = 0 Then
                            b = a \ OWNER8_PHONE_W8
                        Else
                            a -= &H80
                            b = a \ OWNER8_PHONE_W8
                        End If
                        If b = &H1 Then
                            ' Bit 6 sets _24h on the odd input. This is the source of _24h for
                            ' inputs 0 to 7.
                            vxod_cfg(j * 2 + 1)._24h = True
                        Else
                            vxod_cfg(j * 2 + 1)._24h = False
                        End If
                        If b = 0 Then
                            b = a \ &H20
                        Else
                            a -= OWNER8_PHONE_W8
                            b = a \ &H20
                        End If
                        If b = &H1 Then
                        Else
                        End If
                        If b = 0 Then
                            b = a \ &H10
                        Else
                            a -= &H20
                            b = a \ &H10
                        End If
                        If b = &H1 Then
                        Else
                        End If
                        If b = 0 Then
                            b = a \ &H8
                        Else
                            a -= &H10
                            b = a \ &H8
                        End If
                        If b = &H1 Then
                        Else
                        End If
                        ' c is reset only here, after the unused bits, so the delay is built from
                        ' bits 2 to 0 alone.
                        c = 0
                        If b = 0 Then
                            b = a \ &H4
                        Else
                            a -= &H8
                            b = a \ &H4
                        End If
                        If b = &H1 Then
                            ' Bit 2 adds 4 to the delay.
                            c += 4
                        Else
                        End If
                        If b = 0 Then
                            b = a \ &H2
                        Else
                            a -= &H4
                            b = a \ &H2
                        End If
                        If b = &H1 Then
                            c += 2
                        Else
                        End If
                        If b = 0 Then
                            b = a \ &H1
                        Else
                            a -= &H2
                            b = a \ &H1
                        End If
                        If b = &H1 Then
                            c += 1
                        Else
                        End If
                        ' The delay is therefore 0 to 7, and bits 5 to 3 do not change it.
                        vxod_cfg(j * 2 + 1).delay = c

                        ' The even input of the pair, same bit layout.
                        a = Config(addr_steck - i * 4 - 2)
                        ' The even input starts again from the first data byte.
                        b = a \ &H80
                        If b = &H1 Then
                            vxod_cfg(j * 2).silent = True
                        Else
                            vxod_cfg(j * 2).silent = False
                        End If
                        If b = 0 Then
                            b = a \ OWNER8_PHONE_W8
                        Else
                            a -= &H80
                            b = a \ OWNER8_PHONE_W8
                        End If
                        If b = &H1 Then
                            vxod_cfg(j * 2)._24h = True
                        Else
                            vxod_cfg(j * 2)._24h = False
                        End If
                        If b = 0 Then
                            b = a \ &H20
                        Else
                            a -= OWNER8_PHONE_W8
                            b = a \ &H20
                        End If
                        If b = &H1 Then
                        Else
                        End If
                        If b = 0 Then
                            b = a \ &H10
                        Else
                            a -= &H20
                            b = a \ &H10
                        End If
                        If b = &H1 Then
                        Else
                        End If
                        If b = 0 Then
                            b = a \ &H8
                        Else
                            a -= &H10
                            b = a \ &H8
                        End If
                        If b = &H1 Then
                        Else
                        End If
                        ' Reset again so that the even input's delay does not add to the odd
                        ' one's.
                        c = 0
                        If b = 0 Then
                            b = a \ &H4
                        Else
                            a -= &H8
                            b = a \ &H4
                        End If
                        If b = &H1 Then
                            c += 4
                        Else
                        End If
                        If b = 0 Then
                            b = a \ &H2
                        Else
                            a -= &H4
                            b = a \ &H2
                        End If
                        If b = &H1 Then
                            c += 2
                        Else
                        End If
                        If b = 0 Then
                            b = a \ &H1
                        Else
                            a -= &H2
                            b = a \ &H1
                        End If
                        If b = &H1 Then
                            c += 1
                        Else
                        End If
                        ' Even input's delay, 0 to 7, from bits 2 to 0 of the first data byte.
                        vxod_cfg(j * 2).delay = c

                        i = 511
                    End If
                Next
            Next

            ' Eight records cover the sixteen radio entries.
            For j = 0 To 7
                For i = 0 To 511
                    ' Radio parameter bytes use the same layout as the wired inputs: bit 7 silent,
                    ' bit 6 _24h, bits 2 to 0 the delay. The last data byte is radio 2j + 1.
                    If Config(addr_steck - i * 4 - 0) = (RADIO_1_2_PARAMETER_W + j * 1) \ &H100 And Config(addr_steck - i * 4 - 1) = (RADIO_1_2_PARAMETER_W + j * 1) Mod &H100 Then
                        ' a = 0x43 (0100 0011) gives silent False, _24h True and a delay of 3.
                        a = Config(addr_steck - i * 4 - 3)
                        b = a \ &H80
                        If b = &H1 Then
                            radio_cfg(j * 2 + 1).silent = True
                        Else
                            radio_cfg(j * 2 + 1).silent = False
                        End If
                        If b = 0 Then
                            b = a \ OWNER8_PHONE_W8
                        Else
                            a -= &H80
                            b = a \ OWNER8_PHONE_W8
                        End If
                        If b = &H1 Then
                            radio_cfg(j * 2 + 1)._24h = True
                        Else
                            radio_cfg(j * 2 + 1)._24h = False
                        End If
                        If b = 0 Then
                            b = a \ &H20
                        Else
                            a -= OWNER8_PHONE_W8
                            b = a \ &H20
                        End If
                        If b = &H1 Then
                        Else
                        End If
                        If b = 0 Then
                            b = a \ &H10
                        Else
                            a -= &H20
                            b = a \ &H10
                        End If
                        If b = &H1 Then
                        Else
                        End If
                        If b = 0 Then
                            b = a \ &H8
                        Else
                            a -= &H10
                            b = a \ &H8
                        End If
                        If b = &H1 Then
                        Else
                        End If
                        ' Reset after the unused bits, so only bits 2 to 0 count toward the delay.
                        c = 0
                        If b = 0 Then
                            b = a \ &H4
                        Else
                            a -= &H8
                            b = a \ &H4
                        End If
                        If b = &H1 Then
                            c += 4
                        Else
                        End If
                        If b = 0 Then
                            b = a \ &H2
                        Else
                            a -= &H4
                            b = a \ &H2
                        End If
                        If b = &H1 Then
                            c += 2
                        Else
                        End If
                        If b = 0 Then
                            b = a \ &H1
                        Else
                            a -= &H2
                            b = a \ &H1
                        End If
                        If b = &H1 Then
                            c += 1
                        Else
                        End If
                        ' The odd radio's delay is complete here, 0 to 7.
                        radio_cfg(j * 2 + 1).delay = c

                        ' The even radio of the pair.
                        a = Config(addr_steck - i * 4 - 2)
                        ' The even radio of the pair is decoded from the first data byte.
                        b = a \ &H80
                        If b = &H1 Then
                            radio_cfg(j * 2).silent = True
                        Else
                            radio_cfg(j * 2).silent = False
                        End If
                        If b = 0 Then
                            b = a \ OWNER8_PHONE_W8
                        Else
                            a -= &H80
                            b = a \ OWNER8_PHONE_W8
                        End If
                        If b = &H1 Then
                            radio_cfg(j * 2)._24h = True
                        Else
                            radio_cfg(j * 2)._24h = False
                        End If
                        If b = 0 Then
                            b = a \ &H20
                        Else
                            a -= OWNER8_PHONE_W8
                            b = a \ &H20
                        End If
                        If b = &H1 Then
                        Else
                        End If
                        If b = 0 Then
                            b = a \ &H10
                        Else
                            a -= &H20
                            b = a \ &H10
                        End If
                        If b = &H1 Then
                        Else
                        End If
                        If b = 0 Then
                            b = a \ &H8
                        Else
                            a -= &H10
                            b = a \ &H8
                        End If
                        If b = &H1 Then
                        Else
                        End If
                        c = 0
                        If b = 0 Then
                            b = a \ &H4
                        Else
                            a -= &H8
                            b = a \ &H4
                        End If
                        If b = &H1 Then
                            c += 4
                        Else
                        End If
                        If b = 0 Then
                            b = a \ &H2
                        Else
                            a -= &H4
                            b = a \ &H2
                        End If
                        If b = &H1 Then
                            c += 2
                        Else
                        End If
                        If b = 0 Then
                            b = a \ &H1
                        Else
                            a -= &H2
                            b = a \ &H1
                        End If
                        If b = &H1 Then
                            c += 1
                        Else
                        End If
                        ' The even radio's delay, with the same 0 to 7 range.
                        radio_cfg(j * 2).delay = c

                        i = 511
                    End If
                Next
            Next


            ' Input groups for 0 to 7. Items 8 and 9 got theirs from the tamper record.
            For j = 0 To 3
                For i = 0 To 511
                    ' Input group pairs under IN_1_2_GROUP_W + j. The last data byte fills input
                    ' 2j + 1 and the first input 2j, so four records cover inputs 0 to 7.
                    If Config(addr_steck - i * 4 - 0) = (IN_1_2_GROUP_W + j * 1) \ &H100 And Config(addr_steck - i * 4 - 1) = (IN_1_2_GROUP_W + j * 1) Mod &H100 Then
                        ' vxod_cfg(7) takes its groups from here at j = 3. Every group array
                        ' written needs eight elements.
                        a = Config(addr_steck - i * 4 - 3)
                        b = a \ &H80
                        If b = &H1 Then
                            vxod_cfg(j * 2 + 1).group(7) = True
                        Else
                            vxod_cfg(j * 2 + 1).group(7) = False
                        End If
                        If b = 0 Then
                            b = a \ OWNER8_PHONE_W8
                        Else
                            a -= &H80
                            b = a \ OWNER8_PHONE_W8
                        End If
                        If b = &H1 Then
                            vxod_cfg(j * 2 + 1).group(6) = True
                        Else
                            vxod_cfg(j * 2 + 1).group(6) = False
                        End If
                        If b = 0 Then
                            b = a \ &H20
                        Else
                            a -= OWNER8_PHONE_W8
                            b = a \ &H20
                        End If
                        If b = &H1 Then
                            vxod_cfg(j * 2 + 1).group(5) = True
                        Else
                            vxod_cfg(j * 2 + 1).group(5) = False
                        End If
                        If b = 0 Then
                            b = a \ &H10
                        Else
                            a -= &H20
                            b = a \ &H10
                        End If
                        If b = &H1 Then
                            vxod_cfg(j * 2 + 1).group(4) = True
                        Else
                            vxod_cfg(j * 2 + 1).group(4) = False
                        End If
                        If b = 0 Then
                            b = a \ &H8
                        Else
                            a -= &H10
                            b = a \ &H8
                        End If
                        If b = &H1 Then
                            vxod_cfg(j * 2 + 1).group(3) = True
                        Else
                            vxod_cfg(j * 2 + 1).group(3) = False
                        End If
                        If b = 0 Then
                            b = a \ &H4
                        Else
                            a -= &H8
                            b = a \ &H4
                        End If
                        If b = &H1 Then
                            vxod_cfg(j * 2 + 1).group(2) = True
                        Else
                            vxod_cfg(j * 2 + 1).group(2) = False
                        End If
                        If b = 0 Then
                            b = a \ &H2
                        Else
                            a -= &H4
                            b = a \ &H2
                        End If
                        If b = &H1 Then
                            vxod_cfg(j * 2 + 1).group(1) = True
                        Else
                            vxod_cfg(j * 2 + 1).group(1) = False
                        End If
                        If b = 0 Then
                            b = a \ &H1
                        Else
                            a -= &H2
                            b = a \ &H1
                        End If
                        If b = &H1 Then
                            vxod_cfg(j * 2 + 1).group(0) = True
                        Else
                            vxod_cfg(j * 2 + 1).group(0) = False
                        End If


                        ' Reloaded from the first data byte for input 2j.
                        a = Config(addr_steck - i * 4 - 2)
                        b = a \ &H80
                        If b = &H1 Then
                            vxod_cfg(j * 2).group(7) = True
                        Else
                            vxod_cfg(j * 2).group(7) = False
                        End If
                        If b = 0 Then
                            b = a \ OWNER8_PHONE_W8
                        Else
                            a -= &H80
                            b = a \ OWNER8_PHONE_W8
                        End If
                        If b = &H1 Then
                            vxod_cfg(j * 2).group(6) = True
                        Else
                            vxod_cfg(j * 2).group(6) = False
                        End If
                        If b = 0 Then
                            b = a \ &H20
                        Else
                            a -= OWNER8_PHONE_W8
                            b = a \ &H20
                        End If
                        If b = &H1 Then
                            vxod_cfg(j * 2).group(5) = True
                        Else
                            vxod_cfg(j * 2).group(5) = False
                        End If
                        If b = 0 Then
                            b = a \ &H10
                        Else
                            a -= &H20
                            b = a \ &H10
                        End If
                        If b = &H1 Then
                            vxod_cfg(j * 2).group(4) = True
                        Else
                            vxod_cfg(j * 2).group(4) = False
                        End If
                        If b = 0 Then
                            b = a \ &H8
                        Else
                            a -= &H10
                            b = a \ &H8
                        End If
                        If b = &H1 Then
                            vxod_cfg(j * 2).group(3) = True
                        Else
                            vxod_cfg(j * 2).group(3) = False
                        End If
                        If b = 0 Then
                            b = a \ &H4
                        Else
                            a -= &H8
                            b = a \ &H4
                        End If
                        If b = &H1 Then
                            vxod_cfg(j * 2).group(2) = True
                        Else
                            vxod_cfg(j * 2).group(2) = False
                        End If
                        If b = 0 Then
                            b = a \ &H2
                        Else
                            a -= &H4
                            b = a \ &H2
                        End If
                        If b = &H1 Then
                            vxod_cfg(j * 2).group(1) = True
                        Else
                            vxod_cfg(j * 2).group(1) = False
                        End If
                        If b = 0 Then
                            b = a \ &H1
                        Else
                            a -= &H2
                            b = a \ &H1
                        End If
                        If b = &H1 Then
                            vxod_cfg(j * 2).group(0) = True
                        Else
                            vxod_cfg(j * 2).group(0) = False
                        End If
                        ' The first match decides both inputs of the pair.
                        i = 511
                    End If
                Next
            Next

        Catch ex As Exception
            ' Shows only the exception text. Fields already written keep their new values, and the
            ' rest keep what they held before.
            MsgBox(ex.Message)
            ' Nothing follows End Try except End Sub, so this Exit Sub changes no outcome.
            Exit Sub
        End Try

    End Sub

End Class

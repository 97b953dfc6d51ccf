' Handles edits to the form's configuration controls, checks them and copies the accepted values
' into the arrays vxod_cfg, vyxod_cfg, radio_cfg and termo_cfg at index sensor - 1, so sensor must
' name the item being edited before any of these controls changes. Numeric boxes keep only the
' digits before the first non-digit and put a fixed default back when the result is empty or above
' its limit; name boxes go through Filter_text with Text_char. Writing to a box's Text raises
' TextChanged again, so each correction re-enters its own handler, which checks the corrected text
' and, in most handlers, stores it. Check boxes and the delay combo copy their state straight
' across, while the device type combo shows or blanks inputs 5 to 8 in the tree and their state
' labels. Handlers wrapped in Try show any error in a message box instead of letting it leave the
' handler.
Partial Public Class Form_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index 0 shows inputs 5 to 8, and any other index, including -1 when nothing is selected,
    ''' blanks them. The tree must have top-level nodes 1 and 5, each with at least eight children.
    ''' Otherwise the indexing throws, the message box shows the error, and the tab switch and
    ''' collapse below are skipped.
    ''' </summary>
    Private Sub ComboBox_device_type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_device_type.SelectedIndexChanged
        Try
            If ComboBox_device_type.SelectedIndex = 0 Then
                ' Child indexes 4 to 7 are the fifth to eighth entries, so they get the labels "5"
                ' to "8". The block for node 5 repeats the same labelling.
                TreeView_Config.Nodes(1).Nodes(4).Text = "5"
                TreeView_Config.Nodes(1).Nodes(5).Text = "6"
                TreeView_Config.Nodes(1).Nodes(6).Text = "7"
                TreeView_Config.Nodes(1).Nodes(7).Text = "8"

                TreeView_Config.Nodes(5).Nodes(4).Text = "5"
                TreeView_Config.Nodes(5).Nodes(5).Text = "6"
                TreeView_Config.Nodes(5).Nodes(6).Text = "7"
                TreeView_Config.Nodes(5).Nodes(7).Text = "8"

                Label_input_5_state.Visible = True
                Label_input_6_state.Visible = True
                Label_input_7_state.Visible = True
                Label_input_8_state.Visible = True

            Else
                ' The nodes are blanked rather than removed, so indexes 4 to 7 stay valid and
                ' selecting index 0 again can refill them.
                TreeView_Config.Nodes(1).Nodes(4).Text = ""
                TreeView_Config.Nodes(1).Nodes(5).Text = ""
                TreeView_Config.Nodes(1).Nodes(6).Text = ""
                TreeView_Config.Nodes(1).Nodes(7).Text = ""

                TreeView_Config.Nodes(5).Nodes(4).Text = ""
                TreeView_Config.Nodes(5).Nodes(5).Text = ""
                TreeView_Config.Nodes(5).Nodes(6).Text = ""
                TreeView_Config.Nodes(5).Nodes(7).Text = ""

                Label_input_5_state.Visible = False
                Label_input_6_state.Visible = False
                Label_input_7_state.Visible = False
                Label_input_8_state.Visible = False
            End If
            ' Both branches end here, so after any device change the form is back on the start tab
            ' with the whole tree folded.
            TabControl_config.SelectedTab = TabPage_start
            TreeView_Config.CollapseAll()

        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps only characters in the same three code ranges that Text_char accepts and then caps the
    ''' text at 31 characters. Nothing is stored into a configuration array here.
    ''' </summary>
    Private Sub TextBox_Server1_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Server1.TextChanged
        Dim i, c As Integer
        Dim buff As String
        Try
            buff = TextBox_Server1.Text
            If buff <> "" Then
                For i = 1 To Len(buff)
                    If Len(buff) Then
                        ' Asc gives the code of the i-th character of buff, the text as it was
                        ' read on entry to this call.
                        c = Asc(Mid(buff, i, 1))
                        If ((c >= 32 And c <= OWNER8_PHONE_W8) Or (c >= PIN_CODE_W1 And c <= &H60) Or (c >= &H61 And c <= &H7E)) Then
                        Else
                            ' Cuts the box before the refused character, for example "ab" followed
                            ' by a refused character becomes "ab". The assignment raises
                            ' TextChanged again, so a nested call checks the shortened text.
                            TextBox_Server1.Text = Mid(TextBox_Server1.Text, 1, i - 1)
                        End If
                    End If
                Next
                ' A 40-character text becomes its first 31 characters. The nested call this raises
                ' finds it within the cap and changes nothing.
                If Len(TextBox_Server1.Text) > 31 Then TextBox_Server1.Text = Mid(TextBox_Server1.Text, 1, 31) Else
            End If

        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Port box: digits only, with 80 as the fallback. An emptied box is left empty, and the value
    ''' is not copied into any array here. Trace "8a0": the 'a' at position 2 cuts buff to "8", the
    ''' box is set to "8", and 8 passes the limit check.
    ''' </summary>
    Private Sub TextBox_Port1_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Port1.TextChanged
        Dim i As Integer
        Dim buff As String
        Try
            buff = TextBox_Port1.Text
            If buff <> "" Then
                For i = 1 To Len(buff)
                    If (Mid(buff, i, 1) <> "0") And (Mid(buff, i, 1) <> "1") And (Mid(buff, i, 1) <> "2") And
                        (Mid(buff, i, 1) <> "3") And (Mid(buff, i, 1) <> "4") And (Mid(buff, i, 1) <> "5") And
                        (Mid(buff, i, 1) <> "6") And (Mid(buff, i, 1) <> "7") And (Mid(buff, i, 1) <> "8") And
                        (Mid(buff, i, 1) <> "9") Then
                        ' Mid up to i - 1 keeps the digits before the first non-digit. When i = 1
                        ' nothing would remain, so the default replaces the empty string.
                        buff = Mid(buff, 1, i - 1)
                        If (i = 1) Then buff = "80"
                        ' The nested TextChanged call validates the new text. Exit For stops
                        ' scanning buff, which no longer matches the loop's original length.
                        TextBox_Port1.Text = buff
                        Exit For
                    End If
                Next
                ' Trace "70000": every character is a digit, so the loop passes. CDbl gives 70000,
                ' which is above 65535, so the box becomes "80" and the nested call accepts it.
                If (buff = "") Then
                    TextBox_Port1.Text = "80"
                Else
                    ' Values above 65535 fall back to 80, a digit string too long for Integer
                    ' too.
                    If (CDbl(buff) > 65535) Then TextBox_Port1.Text = "80"
                End If
            Else
            End If
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same digit rule as the port box with default 60 and limit 65535. Unlike the port
    ''' box, an emptied box is filled with 60. The value is not stored here.
    ''' </summary>
    Private Sub TextBox_Sirena_Len_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Sirena_Len.TextChanged
        Dim i As Integer
        Dim buff As String
        Try
            buff = TextBox_Sirena_Len.Text
            If buff <> "" Then
                For i = 1 To Len(buff)
                    If (Mid(buff, i, 1) <> "0") And (Mid(buff, i, 1) <> "1") And (Mid(buff, i, 1) <> "2") And
                        (Mid(buff, i, 1) <> "3") And (Mid(buff, i, 1) <> "4") And (Mid(buff, i, 1) <> "5") And
                        (Mid(buff, i, 1) <> "6") And (Mid(buff, i, 1) <> "7") And (Mid(buff, i, 1) <> "8") And
                        (Mid(buff, i, 1) <> "9") Then
                        buff = Mid(buff, 1, i - 1)
                        If (i = 1) Then buff = "60"
                        TextBox_Sirena_Len.Text = buff
                        Exit For
                    End If
                Next
                If (buff = "") Then
                    TextBox_Sirena_Len.Text = "60"
                Else
                    If (CDbl(buff) > 65535) Then TextBox_Sirena_Len.Text = "60"
                End If
            Else
                If (buff = "") Then TextBox_Sirena_Len.Text = "60"
            End If
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The default is 1000 when sensor = devision and 10 otherwise. The same choice applies whether
    ''' the text starts with a non-digit, ends up empty or exceeds 65535.
    ''' </summary>
    Private Sub TextBox_filtr_len_TextChanged(sender As Object, e As EventArgs) Handles TextBox_filtr_len.TextChanged
        Dim i As Integer
        Dim buff As String
        Try
            buff = TextBox_filtr_len.Text
            If buff <> "" Then
                For i = 1 To Len(buff)
                    If (Mid(buff, i, 1) <> "0") And (Mid(buff, i, 1) <> "1") And (Mid(buff, i, 1) <> "2") And
                        (Mid(buff, i, 1) <> "3") And (Mid(buff, i, 1) <> "4") And (Mid(buff, i, 1) <> "5") And
                        (Mid(buff, i, 1) <> "6") And (Mid(buff, i, 1) <> "7") And (Mid(buff, i, 1) <> "8") And
                        (Mid(buff, i, 1) <> "9") Then
                        buff = Mid(buff, 1, i - 1)
                        ' The default is needed only when the very first character is refused. A
                        ' later refusal keeps the leading digits, for example "12x" becomes "12".
                        If ((i = 1) And (sensor = devision)) Then
                            buff = "1000"
                        ElseIf (i = 1) Then
                            buff = "10"
                        End If
                        TextBox_filtr_len.Text = buff
                        Exit For
                    End If
                Next
                If (buff = "") Then
                    If (sensor = devision) Then
                        TextBox_filtr_len.Text = "1000"
                    Else
                        TextBox_filtr_len.Text = "10"
                    End If
                Else
                    If (CDbl(buff) > 65535) Then
                        If (sensor = devision) Then
                            TextBox_filtr_len.Text = "1000"
                        Else
                            TextBox_filtr_len.Text = "10"
                        End If
                    End If
                End If
            Else
                If (buff = "") Then
                    If (sensor = devision) Then
                        TextBox_filtr_len.Text = "1000"
                    Else
                        TextBox_filtr_len.Text = "10"
                    End If
                End If
            End If
            ' Runs on the nested pass and again on the outer pass. Both read the box's final text,
            ' so for "123x" filtr is set to 123 twice.
            vxod_cfg(sensor - 1).filtr = CInt(TextBox_filtr_len.Text)
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the filter length box, with fixed default 6000 and limit 65535.
    ''' The result goes to filtr_low.
    ''' </summary>
    Private Sub TextBox_filtr_AKB_len_TextChanged(sender As Object, e As EventArgs) Handles TextBox_filtr_AKB_len.TextChanged
        Dim i As Integer
        Dim buff As String
        Try
            buff = TextBox_filtr_AKB_len.Text
            If buff <> "" Then
                For i = 1 To Len(buff)
                    If (Mid(buff, i, 1) <> "0") And (Mid(buff, i, 1) <> "1") And (Mid(buff, i, 1) <> "2") And
                        (Mid(buff, i, 1) <> "3") And (Mid(buff, i, 1) <> "4") And (Mid(buff, i, 1) <> "5") And
                        (Mid(buff, i, 1) <> "6") And (Mid(buff, i, 1) <> "7") And (Mid(buff, i, 1) <> "8") And
                        (Mid(buff, i, 1) <> "9") Then
                        buff = Mid(buff, 1, i - 1)
                        If (i = 1) Then buff = "6000"
                        TextBox_filtr_AKB_len.Text = buff
                        Exit For
                    End If
                Next
                If (buff = "") Then
                    TextBox_filtr_AKB_len.Text = "6000"
                Else
                    If (CDbl(buff) > 65535) Then TextBox_filtr_AKB_len.Text = "6000"
                End If
            Else
                If (buff = "") Then TextBox_filtr_AKB_len.Text = "6000"
            End If
            ' The limit and default checks above keep the box to digits, so CInt only sees a
            ' number from 0 to 65535.
            vxod_cfg(sensor - 1).filtr_low = CInt(TextBox_filtr_AKB_len.Text)
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The upper limit here is the constant IN_7_8_GROUP_W rather than 65535. Anything above it, or
    ''' any empty or non-digit start, falls back to 30, which is stored as the input timeout.
    ''' </summary>
    Private Sub TextBox_vxod_timeout_TextChanged(sender As Object, e As EventArgs) Handles TextBox_vxod_timeout.TextChanged
        Dim i As Integer
        Dim buff As String
        Try
            buff = TextBox_vxod_timeout.Text
            If buff <> "" Then
                For i = 1 To Len(buff)
                    If (Mid(buff, i, 1) <> "0") And (Mid(buff, i, 1) <> "1") And (Mid(buff, i, 1) <> "2") And
                        (Mid(buff, i, 1) <> "3") And (Mid(buff, i, 1) <> "4") And (Mid(buff, i, 1) <> "5") And
                        (Mid(buff, i, 1) <> "6") And (Mid(buff, i, 1) <> "7") And (Mid(buff, i, 1) <> "8") And
                        (Mid(buff, i, 1) <> "9") Then
                        buff = Mid(buff, 1, i - 1)
                        If (i = 1) Then buff = "30"
                        TextBox_vxod_timeout.Text = buff
                        Exit For
                    End If
                Next
                If (buff = "") Then
                    TextBox_vxod_timeout.Text = "30"
                Else
                    If (CDbl(buff) > IN_7_8_GROUP_W) Then TextBox_vxod_timeout.Text = "30"
                End If
            Else
                If (buff = "") Then TextBox_vxod_timeout.Text = "30"
            End If
            vxod_cfg(sensor - 1).timeout = CInt(TextBox_vxod_timeout.Text)
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same rule and limit as the input timeout box, but the value goes to radio_cfg
    ''' rather than vxod_cfg.
    ''' </summary>
    Private Sub TextBox_radio_timeout_TextChanged(sender As Object, e As EventArgs) Handles TextBox_radio_timeout.TextChanged
        Dim i As Integer
        Dim buff As String
        Try
            buff = TextBox_radio_timeout.Text
            If buff <> "" Then
                For i = 1 To Len(buff)
                    If (Mid(buff, i, 1) <> "0") And (Mid(buff, i, 1) <> "1") And (Mid(buff, i, 1) <> "2") And
                        (Mid(buff, i, 1) <> "3") And (Mid(buff, i, 1) <> "4") And (Mid(buff, i, 1) <> "5") And
                        (Mid(buff, i, 1) <> "6") And (Mid(buff, i, 1) <> "7") And (Mid(buff, i, 1) <> "8") And
                        (Mid(buff, i, 1) <> "9") Then
                        buff = Mid(buff, 1, i - 1)
                        If (i = 1) Then buff = "30"
                        TextBox_radio_timeout.Text = buff
                        Exit For
                    End If
                Next
                If (buff = "") Then
                    TextBox_radio_timeout.Text = "30"
                Else
                    If (CDbl(buff) > IN_7_8_GROUP_W) Then TextBox_radio_timeout.Text = "30"
                End If
            Else
                If (buff = "") Then TextBox_radio_timeout.Text = "30"
            End If
            radio_cfg(sensor - 1).timeout = CInt(TextBox_radio_timeout.Text)
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
    End Sub

    Private Sub CheckBox_termo_silent_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_termo_silent.CheckedChanged
        ' Writes to the element sensor - 1, so sensor is 1-based and must already be valid. There
        ' is no Try here, so a bad index raises out of the handler.
        termo_cfg(sensor - 1).silent = CheckBox_termo_silent.Checked
    End Sub

    Private Sub CheckBox_termo_24h_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_termo_24h.CheckedChanged
        termo_cfg(sensor - 1)._24h = CheckBox_termo_24h.Checked
    End Sub

    ''' <summary>
    ''' Default and fallback are 0, and the limit is &amp;HFFFF, which equals 65535. The result is
    ''' stored as the output pulse length.
    ''' </summary>
    Private Sub TextBox_output_len_TextChanged(sender As Object, e As EventArgs) Handles TextBox_output_len.TextChanged
        Dim i As Integer
        Dim buff As String
        Try
            buff = TextBox_output_len.Text
            If buff <> "" Then
                For i = 1 To Len(buff)
                    If (Mid(buff, i, 1) <> "0") And (Mid(buff, i, 1) <> "1") And (Mid(buff, i, 1) <> "2") And
                        (Mid(buff, i, 1) <> "3") And (Mid(buff, i, 1) <> "4") And (Mid(buff, i, 1) <> "5") And
                        (Mid(buff, i, 1) <> "6") And (Mid(buff, i, 1) <> "7") And (Mid(buff, i, 1) <> "8") And
                        (Mid(buff, i, 1) <> "9") Then
                        buff = Mid(buff, 1, i - 1)
                        If (i = 1) Then buff = "0"
                        TextBox_output_len.Text = buff
                        Exit For
                    End If
                Next
                If (buff = "") Then
                    TextBox_output_len.Text = "0"
                Else
                    If (CDbl(buff) > &HFFFF) Then TextBox_output_len.Text = "0"
                End If
            Else
                If (buff = "") Then TextBox_output_len.Text = "0"
            End If
            vyxod_cfg(sensor - 1).pulse_len = CInt(TextBox_output_len.Text)
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
    End Sub

    Private Sub CheckBox_output_gr1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_output_gr1.CheckedChanged
        ' Check boxes gr1 to gr8 map to group(0) to group(7) of the current output.
        vyxod_cfg(sensor - 1).group(0) = CheckBox_output_gr1.Checked
    End Sub

    Private Sub CheckBox_output_gr2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_output_gr2.CheckedChanged
        vyxod_cfg(sensor - 1).group(1) = CheckBox_output_gr2.Checked
    End Sub

    Private Sub CheckBox_output_gr3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_output_gr3.CheckedChanged
        vyxod_cfg(sensor - 1).group(2) = CheckBox_output_gr3.Checked
    End Sub

    Private Sub CheckBox_output_gr4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_output_gr4.CheckedChanged
        vyxod_cfg(sensor - 1).group(3) = CheckBox_output_gr4.Checked
    End Sub

    Private Sub CheckBox_output_gr5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_output_gr5.CheckedChanged
        vyxod_cfg(sensor - 1).group(4) = CheckBox_output_gr5.Checked
    End Sub

    Private Sub CheckBox_output_gr6_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_output_gr6.CheckedChanged
        vyxod_cfg(sensor - 1).group(5) = CheckBox_output_gr6.Checked
    End Sub

    Private Sub CheckBox_output_gr7_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_output_gr7.CheckedChanged
        vyxod_cfg(sensor - 1).group(6) = CheckBox_output_gr7.Checked
    End Sub

    Private Sub CheckBox_output_gr8_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_output_gr8.CheckedChanged
        vyxod_cfg(sensor - 1).group(7) = CheckBox_output_gr8.Checked
    End Sub

    Private Sub CheckBox_vxod_norma_event_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_vxod_norma_event.CheckedChanged
        vxod_cfg(sensor - 1).norma_event = CheckBox_vxod_norma_event.Checked
    End Sub

    Private Sub TextBox_vxod_ok_TextChanged(sender As Object, e As EventArgs) Handles TextBox_vxod_ok.TextChanged
        Try
            ' Stores only when Filter_text returns True. When the text is cut, the nested
            ' TextChanged call sees the valid text and stores it, so the value is written once.
            If Filter_text(TextBox_vxod_ok, AddressOf Text_char, len_text) Then vxod_cfg(sensor - 1).vxod_ok = TextBox_vxod_ok.Text
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
    End Sub

    Private Sub TextBox_vxod_no_TextChanged(sender As Object, e As EventArgs) Handles TextBox_vxod_no.TextChanged
        Try
            If Filter_text(TextBox_vxod_no, AddressOf Text_char, len_text) Then vxod_cfg(sensor - 1).vxod_no = TextBox_vxod_no.Text
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
    End Sub

    Private Sub TextBox_vxod_low_TextChanged(sender As Object, e As EventArgs) Handles TextBox_vxod_low.TextChanged
        Try
            If Filter_text(TextBox_vxod_low, AddressOf Text_char, len_text) Then vxod_cfg(sensor - 1).vxod_low = TextBox_vxod_low.Text
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
    End Sub

    Private Sub CheckBox_vxod_gr1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_vxod_gr1.CheckedChanged
        ' Check boxes gr1 to gr8 map to group(0) to group(7) of the current input, in the same way
        ' as the output groups.
        vxod_cfg(sensor - 1).group(0) = CheckBox_vxod_gr1.Checked
    End Sub

    Private Sub CheckBox_vxod_gr2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_vxod_gr2.CheckedChanged
        vxod_cfg(sensor - 1).group(1) = CheckBox_vxod_gr2.Checked
    End Sub

    Private Sub CheckBox_vxod_gr3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_vxod_gr3.CheckedChanged
        vxod_cfg(sensor - 1).group(2) = CheckBox_vxod_gr3.Checked
    End Sub

    Private Sub CheckBox_vxod_gr4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_vxod_gr4.CheckedChanged
        vxod_cfg(sensor - 1).group(3) = CheckBox_vxod_gr4.Checked
    End Sub

    Private Sub CheckBox_vxod_gr5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_vxod_gr5.CheckedChanged
        vxod_cfg(sensor - 1).group(4) = CheckBox_vxod_gr5.Checked
    End Sub

    Private Sub CheckBox_vxod_gr6_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_vxod_gr6.CheckedChanged
        vxod_cfg(sensor - 1).group(5) = CheckBox_vxod_gr6.Checked
    End Sub

    Private Sub CheckBox_vxod_gr7_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_vxod_gr7.CheckedChanged
        vxod_cfg(sensor - 1).group(6) = CheckBox_vxod_gr7.Checked
    End Sub

    Private Sub CheckBox_vxod_gr8_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_vxod_gr8.CheckedChanged
        vxod_cfg(sensor - 1).group(7) = CheckBox_vxod_gr8.Checked
    End Sub

    Private Sub CheckBox_vxod_24h_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_vxod_24h.CheckedChanged
        vxod_cfg(sensor - 1)._24h = CheckBox_vxod_24h.Checked
    End Sub

    Private Sub CheckBox_vxod_silent_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_vxod_silent.CheckedChanged
        vxod_cfg(sensor - 1).silent = CheckBox_vxod_silent.Checked
    End Sub

    Private Sub ComboBox_vxod_delay_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_vxod_delay.SelectedIndexChanged
        ' The delay is stored as the position in the combo's list, not its text. It is -1 if the
        ' selection is cleared.
        vxod_cfg(sensor - 1).delay = ComboBox_vxod_delay.SelectedIndex
    End Sub

    ''' <summary>
    ''' The character rule of the name filters (TextBox_radio_name): printable ASCII.
    ''' </summary>
    Private Function Text_char(ByVal i As Integer, ByVal c As String) As Boolean
        ' Asc reads only the first character. Filter_text always passes a single character taken
        ' with Mid.
        Dim code As Integer = Asc(c)
        ' A code passes if it falls in any of the three ranges. The lower bound &H20 is the space
        ' character and the upper bound &H7E is the tilde.
        Return (code >= &H20 And code <= OWNER8_PHONE_W8) Or (code >= PIN_CODE_W1 And code <= &H60) Or (code >= &H61 And code <= &H7E)
    End Function

    ''' <summary>
    ''' Cuts the text of the box before its first character that ok refuses (ok gets the 1-based
    ''' position and the character), then to max characters. True when the text passes as it is;
    ''' otherwise the cut text has raised TextChanged again, and that call stores it.
    ''' </summary>
    Private Function Filter_text(ByVal box As TextBox, ByVal ok As Func(Of Integer, String, Boolean), ByVal max As Integer) As Boolean
        Dim i As Integer
        ' The loop bound is evaluated once at the start. Each refusal returns right after changing
        ' Text, so the loop never reads past the shortened text.
        For i = 1 To Len(box.Text)
            If Not ok(i, Mid(box.Text, i, 1)) Then
                ' The assignment raises TextChanged on the box, and its handler calls this
                ' function again with the cut text. If the box had only refused characters, for
                ' example one refused character at position 1, the text becomes empty and the
                ' nested call returns True with an empty value.
                box.Text = Mid(box.Text, 1, i - 1)
                Return False
            End If
        Next
        If Len(box.Text) > max Then
            ' A text longer than max keeps its first max characters. The nested call sees text
            ' within the cap and returns True, so its handler stores the value while this call
            ' returns False.
            box.Text = Mid(box.Text, 1, max)
            Return False
        End If
        Return True
    End Function

End Class

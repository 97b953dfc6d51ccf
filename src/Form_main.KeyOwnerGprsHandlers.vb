' Event handlers that copy edits from the configuration form into per-slot arrays (termo_cfg,
' IButton_cfg, owner_cfg, vyxod_cfg), each indexed by sensor - 1, so sensor must already be set to
' the 1-based slot being edited. Text boxes are filtered as they change: the handler scans the
' text, cuts it at the first bad character or puts in a default, and writes the corrected Text
' back. That write raises TextChanged again, so the corrected value passes through the same
' handler before the outer call finishes. The code, APN and GPRS period boxes are only corrected
' here and write nothing to an array. Check boxes copy Checked straight into a flag, and the
' output-function list stores its index and changes which controls are shown; exceptions go to a
' message box instead of propagating.
Imports System

Partial Public Class Form_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps the Tmax box to an optional leading sign followed by digits, within -55 to 125 and at
    ''' most three characters, then stores the result in termo_cfg(sensor - 1).Tmax.
    ''' </summary>
    Private Sub TextBox_termo_Tmax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_termo_Tmax.TextChanged
        Dim str_t As String
        Dim i As Integer

        Try
            str_t = TextBox_termo_Tmax.Text
            If str_t <> "" Then
                For i = 1 To Len(str_t)
                    If Mid(str_t, i, 1) <> "0" And Mid(str_t, i, 1) <> "1" And Mid(str_t, i, 1) <> "2" And Mid(str_t, i, 1) <> "3" And Mid(str_t, i, 1) <> "4" And Mid(str_t, i, 1) <> "5" And Mid(str_t, i, 1) <> "6" And Mid(str_t, i, 1) <> "7" And Mid(str_t, i, 1) <> "8" And Mid(str_t, i, 1) <> "9" Then
                        ' A sign is let through only at position 1; anywhere else it is cut like
                        ' any other non-digit, so "1-" becomes "1".
                        If (Mid(str_t, i, 1) = "-" Or Mid(str_t, i, 1) = "+") And i = 1 Then
                        Else
                            ' Cuts just before the bad character, e.g. "12a" at i = 3 gives
                            ' Mid(str_t, 1, 2) = "12"; at i = 1 the cut would be empty, so T_MAX
                            ' replaces it.
                            str_t = Mid(str_t, 1, i - 1)
                            If i = 1 Then
                                str_t = T_MAX
                            End If
                            ' The nested TextChanged call re-checks and stores the corrected
                            ' value; Exit For ends this scan because str_t has just been replaced.
                            TextBox_termo_Tmax.Text = str_t
                            Exit For
                        End If
                    End If
                Next
                ' A lone sign or empty string cannot be converted, so the range test is skipped
                ' and the box is left as typed, which lets digits still be typed after "-".
                If (str_t = "-" Or str_t = "+" Or str_t = "") Then
                Else
                    ' VB's Or does not short-circuit, so CDbl runs before the length test. It takes
                    ' a digit run too long for Integer, which reverts to T_MAX. "0125" passes the
                    ' range test but fails the length test and reverts.
                    If (CDbl(str_t) > 125 Or CDbl(str_t) < -55 Or Len(str_t) > 3) Then
                        ' A value outside -55..125, e.g. "-60" or "130", is replaced outright by
                        ' T_MAX rather than clipped to the nearest bound.
                        TextBox_termo_Tmax.Text = T_MAX
                    End If
                End If
            Else
            End If

            ' Reads the box, not str_t, so any replacement made above is seen; "", "+" or "-"
            ' stores T_MAX, and anything else goes through CInt, e.g. "+5" gives 5.
            If (TextBox_termo_Tmax.Text = "" Or TextBox_termo_Tmax.Text = "+" Or TextBox_termo_Tmax.Text = "-") Then
                termo_cfg(sensor - 1).Tmax = T_MAX
            Else
                termo_cfg(sensor - 1).Tmax = CInt(TextBox_termo_Tmax.Text)
            End If

        Catch ex As Exception
            ' A failed CDbl or CInt lands here before the store, so Tmax keeps its previous value.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same filter as the Tmax handler, but bad or out-of-range input falls back to the text "99".
    ''' </summary>
    Private Sub TextBox_termo_Tn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_termo_Tn.TextChanged
        Dim str_t As String
        Dim i As Integer
        Try
            str_t = TextBox_termo_Tn.Text
            If str_t <> "" Then
                For i = 1 To Len(str_t)
                    If Mid(str_t, i, 1) <> "0" And Mid(str_t, i, 1) <> "1" And Mid(str_t, i, 1) <> "2" And Mid(str_t, i, 1) <> "3" And Mid(str_t, i, 1) <> "4" And Mid(str_t, i, 1) <> "5" And Mid(str_t, i, 1) <> "6" And Mid(str_t, i, 1) <> "7" And Mid(str_t, i, 1) <> "8" And Mid(str_t, i, 1) <> "9" Then
                        If (Mid(str_t, i, 1) = "-" Or Mid(str_t, i, 1) = "+") And i = 1 Then
                        Else
                            str_t = Mid(str_t, 1, i - 1)
                            If i = 1 Then
                                str_t = "99"
                            End If
                            TextBox_termo_Tn.Text = str_t
                            Exit For
                        End If
                    End If
                Next
                If (str_t = "-" Or str_t = "+" Or str_t = "") Then
                Else
                    ' Same range and three-character limit as for Tmax; e.g. "-56" fails the lower
                    ' bound and becomes "99".
                    If (CDbl(str_t) > 125 Or CDbl(str_t) < -55 Or Len(str_t) > 3) Then
                        TextBox_termo_Tn.Text = "99"
                    End If
                End If

            Else
            End If

            ' An empty or sign-only box stores DS1820_8_MIN_MAX_W, not the "99" put in the box for
            ' bad input, so the two fallbacks are separate values.
            If (TextBox_termo_Tn.Text = "" Or TextBox_termo_Tn.Text = "+" Or TextBox_termo_Tn.Text = "-") Then
                termo_cfg(sensor - 1).Tn = DS1820_8_MIN_MAX_W
            Else
                termo_cfg(sensor - 1).Tn = CInt(TextBox_termo_Tn.Text)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Limits the box to upper-case hexadecimal digits and at most IButton_max characters.
    ''' </summary>
    Private Sub TextBox_IButton_code_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_IButton_code.TextChanged
        Dim str As String
        Dim i As Integer
        Try
            str = TextBox_IButton_code.Text
            If str <> "" Then
                For i = 1 To Len(str)
                    ' Lower-case letters count as bad, so "1a" is cut to "1". With no Exit For,
                    ' later bad characters lie past the first cut, so Mid leaves the shortened
                    ' Text unchanged; a bad first character clears the box rather than putting in
                    ' a default.
                    If Mid(str, i, 1) <> "0" And Mid(str, i, 1) <> "1" And Mid(str, i, 1) <> "2" And Mid(str, i, 1) <> "3" And Mid(str, i, 1) <> "4" And Mid(str, i, 1) <> "5" And Mid(str, i, 1) <> "6" And Mid(str, i, 1) <> "7" And Mid(str, i, 1) <> "8" And Mid(str, i, 1) <> "9" And Mid(str, i, 1) <> "A" And Mid(str, i, 1) <> "B" And Mid(str, i, 1) <> "C" And Mid(str, i, 1) <> "D" And Mid(str, i, 1) <> "E" And Mid(str, i, 1) <> "F" Then
                        TextBox_IButton_code.Text = Mid(TextBox_IButton_code.Text, 1, i - 1)
                    End If
                Next
                ' The cap runs after the character filter, so a long valid code keeps its first
                ' IButton_max characters.
                If Len(TextBox_IButton_code.Text) > IButton_max Then
                    TextBox_IButton_code.Text = Mid(TextBox_IButton_code.Text, 1, IButton_max)
                End If
            End If
            ' Runs even for an empty box, so clearing the field stores an empty code.
            IButton_cfg(sensor - 1).code = TextBox_IButton_code.Text
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each of the eight group boxes writes its own slot, gr1 to group(0) through gr8 to group(7),
    ''' with no other checks.
    ''' </summary>
    Private Sub CheckBox_IButton_gr1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_IButton_gr1.CheckedChanged
        IButton_cfg(sensor - 1).group(0) = CheckBox_IButton_gr1.Checked
    End Sub

    Private Sub CheckBox_IButton_gr2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_IButton_gr2.CheckedChanged
        IButton_cfg(sensor - 1).group(1) = CheckBox_IButton_gr2.Checked
    End Sub

    Private Sub CheckBox_IButton_gr3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_IButton_gr3.CheckedChanged
        IButton_cfg(sensor - 1).group(2) = CheckBox_IButton_gr3.Checked
    End Sub

    Private Sub CheckBox_IButton_gr4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_IButton_gr4.CheckedChanged
        IButton_cfg(sensor - 1).group(3) = CheckBox_IButton_gr4.Checked
    End Sub

    Private Sub CheckBox_IButton_gr5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_IButton_gr5.CheckedChanged
        IButton_cfg(sensor - 1).group(4) = CheckBox_IButton_gr5.Checked
    End Sub

    Private Sub CheckBox_IButton_gr6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_IButton_gr6.CheckedChanged
        IButton_cfg(sensor - 1).group(5) = CheckBox_IButton_gr6.Checked
    End Sub

    Private Sub CheckBox_IButton_gr7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_IButton_gr7.CheckedChanged
        IButton_cfg(sensor - 1).group(6) = CheckBox_IButton_gr7.Checked
    End Sub

    Private Sub CheckBox_IButton_gr8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_IButton_gr8.CheckedChanged
        IButton_cfg(sensor - 1).group(7) = CheckBox_IButton_gr8.Checked
    End Sub

    ''' <summary>
    ''' The link target is assigned before Process.Start reads it back through e.Link, so the first
    ''' click already has a target to open when the clicked link is Links(0).
    ''' </summary>
    Private Sub LinkLabel_server_midalio_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_server_midalio.LinkClicked
        LinkLabel_server_midalio.Links(0).LinkData = "www.alarm-portal.example"
        LinkLabel_server_midalio.Links(0).Visited = True

        System.Diagnostics.Process.Start(e.Link.LinkData.ToString())
    End Sub

    ''' <summary>
    ''' Accepts digits only, with no sign, up to four of them.
    ''' </summary>
    Private Sub TextBox_code_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_code.TextChanged
        Dim str As String
        Dim i As Integer
        Try
            str = TextBox_code.Text
            If str <> "" Then
                For i = 1 To Len(str)
                    ' A bad first character puts in "1234"; a later one cuts the text before it,
                    ' e.g. "12x" becomes "12".
                    If Mid(str, i, 1) <> "0" And Mid(str, i, 1) <> "1" And Mid(str, i, 1) <> "2" And Mid(str, i, 1) <> "3" And Mid(str, i, 1) <> "4" And Mid(str, i, 1) <> "5" And Mid(str, i, 1) <> "6" And Mid(str, i, 1) <> "7" And Mid(str, i, 1) <> "8" And Mid(str, i, 1) <> "9" Then
                        str = Mid(str, 1, i - 1)
                        If i = 1 Then
                            str = "1234"
                        End If
                        TextBox_code.Text = str
                        Exit For
                    End If
                Next
                If str = "" Then
                Else
                    ' More than four digits resets to "1234" instead of truncating, so typing a
                    ' fifth digit after "9876" gives "1234".
                    If Len(str) > 4 Then
                        TextBox_code.Text = "1234"
                    End If
                End If
            Else
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Allows only characters whose Asc code lies in one of three ranges, &amp;H20 to
    ''' OWNER8_PHONE_W8, PIN_CODE_W1 to &amp;H60, or &amp;H61 to &amp;H7E, and caps the box at 31
    ''' characters.
    ''' </summary>
    Private Sub TextBox_APN_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_APN.TextChanged
        Dim str As String
        Dim i, code As Integer
        Try
            str = TextBox_APN.Text
            If str <> "" Then
                For i = 1 To Len(str)
                    If Len(str) <> 0 Then
                        code = Asc(Mid(str, i, 1))
                        ' A character outside all three ranges cuts Text before it, e.g. a tab
                        ' (code 9) at position 5 of "inte", tab, "net" leaves "inte"; as with the
                        ' iButton box, later bad characters lie past the cut and change nothing.
                        If (code >= &H20 And code <= OWNER8_PHONE_W8) Or (code >= PIN_CODE_W1 And code <= &H60) Or (code >= &H61 And code <= &H7E) Then
                        Else
                            TextBox_APN.Text = Mid(TextBox_APN.Text, 1, i - 1)
                        End If
                    End If
                Next

                ' The cap runs after filtering, so a 40-character valid name keeps its first 31
                ' characters.
                If Len(TextBox_APN.Text) > 31 Then
                    TextBox_APN.Text = Mid(TextBox_APN.Text, 1, 31)
                Else
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CheckBox_output_state_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_output_state.CheckedChanged
        vyxod_cfg(sensor - 1).state = CheckBox_output_state.Checked
    End Sub

    ''' <summary>
    ''' Keeps the box to unsigned digits, never empty and at most &amp;HFFFF.
    ''' </summary>
    Private Sub TextBox_gprs_period_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_gprs_period.TextChanged
        Dim str As String
        Dim i As Integer

        Try
            str = TextBox_gprs_period.Text
            If str <> "" Then
                For i = 1 To Len(str)
                    ' A bad first character gives "0" and a later one cuts the text before it,
                    ' e.g. "12a" becomes "12".
                    If Mid(str, i, 1) <> "0" And Mid(str, i, 1) <> "1" And Mid(str, i, 1) <> "2" And Mid(str, i, 1) <> "3" And Mid(str, i, 1) <> "4" And Mid(str, i, 1) <> "5" And Mid(str, i, 1) <> "6" And Mid(str, i, 1) <> "7" And Mid(str, i, 1) <> "8" And Mid(str, i, 1) <> "9" Then
                        str = Mid(str, 1, i - 1)
                        If i = 1 Then
                            str = "0"
                        End If
                        TextBox_gprs_period.Text = str
                        Exit For
                    End If
                Next

                If str = "" Then
                    TextBox_gprs_period.Text = "0"
                Else
                    ' The period must fit in 16 bits: 65535 is kept, while 65536 or "70000" resets
                    ' to "0", and so does a digit string too long for Integer.
                    If CDbl(str) > &HFFFF Then
                        TextBox_gprs_period.Text = "0"
                    End If
                End If
            Else
                ' An empty box is refilled with "0"; the nested TextChanged call then sees "0",
                ' which passes every check.
                If str = "" Then
                    TextBox_gprs_period.Text = "0"
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CheckBox_owner_ring_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_owner_ring.CheckedChanged
        owner_cfg(sensor - 1).ring = CheckBox_owner_ring.Checked
    End Sub

    Private Sub TextBox_phone_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_phone.TextChanged
        Try
            ' A number in international form: digits, with a "+" allowed in first place.
            If Filter_text(TextBox_phone, Function(i, c) (c >= "0" And c <= "9") Or (i = 1 And c = "+"), max_len_phone) Then
                ' The box text is copied to the owner's phone only when Filter_text returns True;
                ' otherwise the stored phone keeps its previous value.
                owner_cfg(sensor - 1).phone = TextBox_phone.Text
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CheckBox_owner_sms_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_owner_sms.CheckedChanged
        owner_cfg(sensor - 1).all_sms = CheckBox_owner_sms.Checked
    End Sub

    ''' <summary>
    ''' As with the iButton groups, gr1 to gr8 map to group(0) to group(7), here of owner_cfg(sensor
    ''' - 1).
    ''' </summary>
    Private Sub CheckBox_owner_gr1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_owner_gr1.CheckedChanged
        owner_cfg(sensor - 1).group(0) = CheckBox_owner_gr1.Checked
    End Sub

    Private Sub CheckBox_owner_gr2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_owner_gr2.CheckedChanged
        owner_cfg(sensor - 1).group(1) = CheckBox_owner_gr2.Checked
    End Sub

    Private Sub CheckBox_owner_gr3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_owner_gr3.CheckedChanged
        owner_cfg(sensor - 1).group(2) = CheckBox_owner_gr3.Checked
    End Sub

    Private Sub CheckBox_owner_gr4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_owner_gr4.CheckedChanged
        owner_cfg(sensor - 1).group(3) = CheckBox_owner_gr4.Checked
    End Sub

    Private Sub CheckBox_owner_gr5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_owner_gr5.CheckedChanged
        owner_cfg(sensor - 1).group(4) = CheckBox_owner_gr5.Checked
    End Sub

    Private Sub CheckBox_owner_gr6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_owner_gr6.CheckedChanged
        owner_cfg(sensor - 1).group(5) = CheckBox_owner_gr6.Checked
    End Sub

    Private Sub CheckBox_owner_gr7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_owner_gr7.CheckedChanged
        owner_cfg(sensor - 1).group(6) = CheckBox_owner_gr7.Checked
    End Sub

    Private Sub CheckBox_owner_gr8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_owner_gr8.CheckedChanged
        owner_cfg(sensor - 1).group(7) = CheckBox_owner_gr8.Checked
    End Sub

    Private Sub CheckBox_owner_sms_arm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_owner_sms_arm.CheckedChanged
        owner_cfg(sensor - 1).sms_arm = CheckBox_owner_sms_arm.Checked
    End Sub

    Private Sub CheckBox_owner_sms_disarm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_owner_sms_disarm.CheckedChanged
        owner_cfg(sensor - 1).sms_disarm = CheckBox_owner_sms_disarm.Checked
    End Sub

    ''' <summary>
    ''' Stores the selected index as the output function before any layout change, so the value is
    ''' kept even if a later step throws.
    ''' </summary>
    Private Sub ComboBox_out_function_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_out_function.SelectedIndexChanged
        Dim str As String
        Try
            vyxod_cfg(sensor - 1).func = ComboBox_out_function.SelectedIndex

            ' The tx code box and its label appear only for indices 0 and 5, apart from the group
            ' layout below.
            If ComboBox_out_function.SelectedIndex = 0 Or ComboBox_out_function.SelectedIndex = 5 Then
                TextBox_tx_code.Visible = True
                Label_tx_code.Visible = True
            Else
                TextBox_tx_code.Visible = False
                Label_tx_code.Visible = False
            End If

            ' For indices 7 and 8 the eight group boxes are hidden and unchecked and the length
            ' box is hidden and set to "0", so hidden controls hold no group choice or length;
            ' unchecking a checked box raises its CheckedChanged event.
            If ComboBox_out_function.SelectedIndex = 7 Or ComboBox_out_function.SelectedIndex = 8 Then
                Label_wired_vxod.Visible = False
                Label_output_group_armed.Visible = False
                Label_output_group_trevoga.Visible = False
                Label_check_group.Visible = False
                CheckBox_output_gr1.Visible = False
                CheckBox_output_gr2.Visible = False
                CheckBox_output_gr3.Visible = False
                CheckBox_output_gr4.Visible = False
                CheckBox_output_gr5.Visible = False
                CheckBox_output_gr6.Visible = False
                CheckBox_output_gr7.Visible = False
                CheckBox_output_gr8.Visible = False
                CheckBox_output_gr1.Checked = False
                CheckBox_output_gr2.Checked = False
                CheckBox_output_gr3.Checked = False
                CheckBox_output_gr4.Checked = False
                CheckBox_output_gr5.Checked = False
                CheckBox_output_gr6.Checked = False
                CheckBox_output_gr7.Checked = False
                CheckBox_output_gr8.Checked = False
                Label_output_len.Visible = False
                TextBox_output_len.Visible = False
                TextBox_output_len.Text = "0"
            Else
                Label_wired_vxod.Visible = True
                Label_output_group_armed.Visible = True
                Label_output_group_trevoga.Visible = True
                Label_check_group.Visible = True
                CheckBox_output_gr1.Visible = True
                CheckBox_output_gr2.Visible = True
                CheckBox_output_gr3.Visible = True
                CheckBox_output_gr4.Visible = True
                CheckBox_output_gr5.Visible = True
                CheckBox_output_gr6.Visible = True
                CheckBox_output_gr7.Visible = True
                CheckBox_output_gr8.Visible = True
                Label_output_len.Visible = True
                TextBox_output_len.Visible = True

                ' Tooltips are reset to this prefix with numbers 1 to 8 each time the branch runs,
                ' so leaving index 6 replaces the input tooltips set below.
                str = "Группа-"
                ToolTip1.SetToolTip(CheckBox_output_gr1, str + "1")
                ToolTip1.SetToolTip(CheckBox_output_gr2, str + "2")
                ToolTip1.SetToolTip(CheckBox_output_gr3, str + "3")
                ToolTip1.SetToolTip(CheckBox_output_gr4, str + "4")
                ToolTip1.SetToolTip(CheckBox_output_gr5, str + "5")
                ToolTip1.SetToolTip(CheckBox_output_gr6, str + "6")
                ToolTip1.SetToolTip(CheckBox_output_gr7, str + "7")
                ToolTip1.SetToolTip(CheckBox_output_gr8, str + "8")

                ' For indices 0 to 6 one label stays visible: Label_output_group_trevoga for 0 and
                ' 5, Label_output_group_armed for 1, Label_check_group for 2 to 4,
                ' Label_wired_vxod for 6; the length box shows for 0, 2, 3, 4 and 5. Any other
                ' index, including -1 for no selection, keeps all four labels and the length box
                ' visible.
                If ComboBox_out_function.SelectedIndex = 0 Or ComboBox_out_function.SelectedIndex = 5 Then
                    Label_output_group_trevoga.Visible = True
                    Label_output_len.Visible = True
                    TextBox_output_len.Visible = True
                    Label_output_group_armed.Visible = False
                    Label_check_group.Visible = False
                    Label_wired_vxod.Visible = False
                End If

                If ComboBox_out_function.SelectedIndex = 1 Then
                    Label_output_group_trevoga.Visible = False
                    Label_output_len.Visible = False
                    TextBox_output_len.Visible = False
                    Label_output_group_armed.Visible = True
                    Label_check_group.Visible = False
                    Label_wired_vxod.Visible = False
                End If

                If ComboBox_out_function.SelectedIndex = 2 Or ComboBox_out_function.SelectedIndex = 3 Or ComboBox_out_function.SelectedIndex = 4 Then
                    Label_output_group_trevoga.Visible = False
                    Label_output_len.Visible = True
                    TextBox_output_len.Visible = True
                    Label_output_group_armed.Visible = False
                    Label_check_group.Visible = True
                    Label_wired_vxod.Visible = False
                End If

                If ComboBox_out_function.SelectedIndex = 6 Then
                    Label_output_group_trevoga.Visible = False
                    Label_output_len.Visible = False
                    TextBox_output_len.Visible = False
                    Label_output_group_armed.Visible = False
                    Label_check_group.Visible = False
                    Label_wired_vxod.Visible = True

                    ' For index 6 the same eight boxes get the input prefix with numbers 1 to 8,
                    ' overwriting the group tooltips set just above.
                    str = "Вход-"
                    ToolTip1.SetToolTip(CheckBox_output_gr1, str + "1")
                    ToolTip1.SetToolTip(CheckBox_output_gr2, str + "2")
                    ToolTip1.SetToolTip(CheckBox_output_gr3, str + "3")
                    ToolTip1.SetToolTip(CheckBox_output_gr4, str + "4")
                    ToolTip1.SetToolTip(CheckBox_output_gr5, str + "5")
                    ToolTip1.SetToolTip(CheckBox_output_gr6, str + "6")
                    ToolTip1.SetToolTip(CheckBox_output_gr7, str + "7")
                    ToolTip1.SetToolTip(CheckBox_output_gr8, str + "8")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CheckBox_arm_wire_control_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_arm_wire_control.CheckedChanged

    End Sub

    Private Sub CheckBox_clear_buffer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_clear_buffer.CheckedChanged

    End Sub

    Private Sub CheckBox_arm_silent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_arm_silent.CheckedChanged

    End Sub

End Class

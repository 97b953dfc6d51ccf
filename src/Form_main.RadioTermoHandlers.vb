' Keeps the per-sensor records in radio_cfg and termo_cfg in step with the radio and termo edit
' pages. Each control's value is written into the entry at index sensor - 1 as soon as it changes,
' so sensor must already name the shown sensor before any control is touched. Text boxes are
' filtered in their own change handlers. A rejected character cuts the text at that point, and
' writing the shorter text back raises the same handler again, which checks and stores it before
' the outer call resumes. Check boxes and the delay list are copied across unchecked, and the
' temperature boxes accept an optional leading sign and digits from -55 to 125, falling back to a
' default otherwise.
Partial Public Class Form_main
    Inherits System.Windows.Forms.Form

    ''''''''''''''''''''''''''''''''' radio '''''''''''''''''''''''''''''''''
    Private Sub TextBox_radio_name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_radio_name.TextChanged
        Dim n As Integer
        Dim code As Integer
        Dim tmp As String
        Try
            tmp = TextBox_radio_name.Text
            If Not (tmp = "") Then
                ' Loops over the snapshot in tmp, not the live text, so shortening the box inside
                ' the loop does not shift the positions being checked.
                For n = 1 To Len(tmp) ' check symbols!
                    If Not (Len(tmp) = 0) Then
                        code = Asc(Mid(tmp, n, 1))
                        ' A code is accepted when it falls in any of the three ranges, so the name
                        ' is cut before the first rejected character; for example "Hall", a tab
                        ' (&H09, below &H20) and "x" becomes "Hall". Later rejected characters of
                        ' the snapshot change nothing, because Mid of the already shortened text
                        ' up to n - 1 returns all of it.
                        If Not ((code >= &H20 And code <= OWNER8_PHONE_W8) Or (code >= PIN_CODE_W1 And code <= &H60) Or (code >= &H61 And code <= &H7E)) Then
                            ' delete incorrect symbol
                            TextBox_radio_name.Text = Mid(TextBox_radio_name.Text, 1, n - 1)
                        End If
                    End If
                Next
                ' Cutting here also raises this handler again, which finds the text clean and
                ' stores it; a pasted 30-character name ends as its first 23 characters.
                If Len(TextBox_radio_name.Text) > 23 Then ' max radio name length
                    TextBox_radio_name.Text = Mid(TextBox_radio_name.Text, 1, 23)
                Else
                End If
            Else
            End If
            ' Reads the box rather than tmp, so the record gets the filtered text; sensor is
            ' one-based, so sensor 1 writes radio_cfg(0).
            radio_cfg(sensor - 1).name = TextBox_radio_name.Text
        Catch ex As Exception
            ' Any failure, such as sensor lying outside radio_cfg's bounds, is only shown; the box
            ' may then already hold filtered text that was never stored.
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub TextBox_radio_code_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_radio_code.TextChanged
        ' The record changes only when Filter_text returns True and the box differs from the
        ' stored code. If refilling the page writes the same code back into the box, that
        ' comparison is false, so the refill does not start itself again.
        Try
            ' Upper-case hex digits, 8 at most, as refresh_config stores them.
            If Filter_text(TextBox_radio_code, Function(i, c) InStr("0123456789ABCDEF", c) > 0, 8) AndAlso TextBox_radio_code.Text <> radio_cfg(sensor - 1).code Then
                radio_cfg(sensor - 1).code = TextBox_radio_code.Text
                ' The 8th character gives the sensor's type: the page is filled again to show it.
                If Len(TextBox_radio_code.Text) = 8 Then TreeView_Config_AfterSelect(TreeView_Config, Nothing)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Check box k of the eight sets element k - 1 of the sensor's group flags: gr1 sets group(0)
    ''' and gr8 sets group(7).
    ''' </summary>
    Private Sub CheckBox_radio_gr1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_radio_gr1.CheckedChanged
        radio_cfg(sensor - 1).group(0) = CheckBox_radio_gr1.Checked
    End Sub
    Private Sub CheckBox_radio_gr2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_radio_gr2.CheckedChanged
        radio_cfg(sensor - 1).group(1) = CheckBox_radio_gr2.Checked
    End Sub
    Private Sub CheckBox_radio_gr3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_radio_gr3.CheckedChanged
        radio_cfg(sensor - 1).group(2) = CheckBox_radio_gr3.Checked
    End Sub
    Private Sub CheckBox_radio_gr4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_radio_gr4.CheckedChanged
        radio_cfg(sensor - 1).group(3) = CheckBox_radio_gr4.Checked
    End Sub
    Private Sub CheckBox_radio_gr5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_radio_gr5.CheckedChanged
        radio_cfg(sensor - 1).group(4) = CheckBox_radio_gr5.Checked
    End Sub
    Private Sub CheckBox_radio_gr6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_radio_gr6.CheckedChanged
        radio_cfg(sensor - 1).group(5) = CheckBox_radio_gr6.Checked
    End Sub
    Private Sub CheckBox_radio_gr7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_radio_gr7.CheckedChanged
        radio_cfg(sensor - 1).group(6) = CheckBox_radio_gr7.Checked
    End Sub
    Private Sub CheckBox_radio_gr8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_radio_gr8.CheckedChanged
        radio_cfg(sensor - 1).group(7) = CheckBox_radio_gr8.Checked
    End Sub

    Private Sub CheckBox_radio_silent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_radio_silent.CheckedChanged
        radio_cfg(sensor - 1).silent = CheckBox_radio_silent.Checked
    End Sub

    ''' <summary>
    ''' The zero-based list position is stored rather than the item text, so the first item stores
    ''' 0.
    ''' </summary>
    Private Sub ComboBox_radio_delay_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_radio_delay.SelectedIndexChanged
        radio_cfg(sensor - 1).delay = ComboBox_radio_delay.SelectedIndex
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' For MIDALIO-PRO
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub CheckBox_radio_24h_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_radio_24h.CheckedChanged
        radio_cfg(sensor - 1)._24h = CheckBox_radio_24h.Checked
    End Sub

    Private Sub TextBox_radio_Tmin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_radio_Tmin.TextChanged
        Dim n As Integer
        Dim tmp As String
        Try
            tmp = TextBox_radio_Tmin.Text
            If Not (tmp = "") Then
                For n = 1 To Len(tmp) ' check symbols!
                    ' A non-digit is kept only when it is a plus or minus sign at the first
                    ' position; for example "1-" is cut to "1" at n = 2.
                    If ((Mid(tmp, n, 1)) <> "0" _
                        And (Mid(tmp, n, 1) <> "1") _
                        And (Mid(tmp, n, 1) <> "2") _
                        And (Mid(tmp, n, 1) <> "3") _
                        And (Mid(tmp, n, 1) <> "4") _
                        And (Mid(tmp, n, 1) <> "5") _
                        And (Mid(tmp, n, 1) <> "6") _
                        And (Mid(tmp, n, 1) <> "7") _
                        And (Mid(tmp, n, 1) <> "8") _
                        And (Mid(tmp, n, 1) <> "9")) Then
                        If ((Mid(tmp, n, 1) = "-") Or (Mid(tmp, n, 1) = "+")) And (n = 1) Then
                            ' Correct symbol!
                        Else ' delete incorrect symbol
                            ' Keeps the characters before the rejected one, so "12a" becomes "12".
                            ' Writing it back raises this handler again, which checks and stores
                            ' 12 before this call goes on.
                            tmp = Mid(tmp, 1, n - 1)
                            If (n = 1) Then
                                ' An invalid first character leaves nothing to keep, so the box
                                ' falls back to the default T_MIN, converted to text, instead of
                                ' being cleared.
                                tmp = T_MIN
                            End If
                            TextBox_radio_Tmin.Text = tmp
                            ' Stops here because tmp has been shortened and the remaining
                            ' positions belong to the old text.
                            Exit For
                        End If
                    End If
                Next n
                ' An empty box or a lone sign is left as typed so the user can go on typing. CDbl
                ' is not called on it, because it would throw.
                If (tmp = "-") Or (tmp = "+") Or (tmp = "") Then
                Else
                    ' Or does not short-circuit, so CDbl runs before the length test. It takes a
                    ' pasted digit run beyond the Integer range, which falls back to T_MIN like any
                    ' other value out of range.
                    If (CDbl(tmp) > 125) Or (CDbl(tmp) < -55) Or (Len(tmp) > 3) Then
                        ' For example "-60" is below -55 and "130" is above 125, so both put T_MIN
                        ' in the box; that assignment raises the handler again, which stores the
                        ' default.
                        TextBox_radio_Tmin.Text = T_MIN
                    End If
                End If
            Else
            End If
            ' Empty text or a lone sign stores the default T_MIN but leaves the box showing what was
            ' typed.
            If (TextBox_radio_Tmin.Text = "") Or (TextBox_radio_Tmin.Text = "+") Or (TextBox_radio_Tmin.Text = "-") Then
                radio_cfg(sensor - 1).Tmin = T_MIN
            Else
                ' The text reaching CInt has passed the sign, digit and range checks, so "-5"
                ' stores -5 and "+7" stores 7.
                radio_cfg(sensor - 1).Tmin = CInt(TextBox_radio_Tmin.Text)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same rules as the Tmin box, with T_MAX as the fallback instead of T_MIN.
    ''' </summary>
    Private Sub TextBox_radio_Tmax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_radio_Tmax.TextChanged
        Dim n As Integer
        Dim tmp As String
        Try
            tmp = TextBox_radio_Tmax.Text
            If Not (tmp = "") Then
                For n = 1 To Len(tmp) ' check symbols!
                    If ((Mid(tmp, n, 1)) <> "0" _
                        And (Mid(tmp, n, 1) <> "1") _
                        And (Mid(tmp, n, 1) <> "2") _
                        And (Mid(tmp, n, 1) <> "3") _
                        And (Mid(tmp, n, 1) <> "4") _
                        And (Mid(tmp, n, 1) <> "5") _
                        And (Mid(tmp, n, 1) <> "6") _
                        And (Mid(tmp, n, 1) <> "7") _
                        And (Mid(tmp, n, 1) <> "8") _
                        And (Mid(tmp, n, 1) <> "9")) Then
                        If ((Mid(tmp, n, 1) = "-") Or (Mid(tmp, n, 1) = "+")) And (n = 1) Then
                            ' Correct symbol!
                        Else ' delete incorrect symbol
                            tmp = Mid(tmp, 1, n - 1)
                            If (n = 1) Then
                                tmp = T_MAX
                            End If
                            TextBox_radio_Tmax.Text = tmp
                            Exit For
                        End If
                    End If
                Next n
                If (tmp = "-") Or (tmp = "+") Or (tmp = "") Then
                Else
                    ' For example "200" is above 125 and "-100" is below -55 and four characters
                    ' long, so either puts T_MAX in the box.
                    If (CDbl(tmp) > 125) Or (CDbl(tmp) < -55) Or (Len(tmp) > 3) Then
                        TextBox_radio_Tmax.Text = T_MAX
                    End If
                End If
            Else
            End If
            If (TextBox_radio_Tmax.Text = "") Or (TextBox_radio_Tmax.Text = "+") Or (TextBox_radio_Tmax.Text = "-") Then
                radio_cfg(sensor - 1).Tmax = T_MAX
            Else
                ' Only text that passed the checks gets here; "-12" stores -12.
                radio_cfg(sensor - 1).Tmax = CInt(TextBox_radio_Tmax.Text)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub TextBox_radio_Tn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_radio_Tn.TextChanged
        Dim n As Integer
        Dim tmp As String
        Try
            tmp = TextBox_radio_Tn.Text
            If Not (tmp = "") Then
                For n = 1 To Len(tmp) ' check symbols!
                    If ((Mid(tmp, n, 1)) <> "0" _
                        And (Mid(tmp, n, 1) <> "1") _
                        And (Mid(tmp, n, 1) <> "2") _
                        And (Mid(tmp, n, 1) <> "3") _
                        And (Mid(tmp, n, 1) <> "4") _
                        And (Mid(tmp, n, 1) <> "5") _
                        And (Mid(tmp, n, 1) <> "6") _
                        And (Mid(tmp, n, 1) <> "7") _
                        And (Mid(tmp, n, 1) <> "8") _
                        And (Mid(tmp, n, 1) <> "9")) Then
                        If ((Mid(tmp, n, 1) = "-") Or (Mid(tmp, n, 1) = "+")) And (n = 1) Then
                            ' Correct symbol!
                        Else ' delete incorrect symbol
                            tmp = Mid(tmp, 1, n - 1)
                            If (n = 1) Then
                                ' Here the fallback written into the box is the literal "99", not
                                ' a named default, and the handler raised by that assignment
                                ' stores 99 as Tn.
                                tmp = "99"
                            End If
                            TextBox_radio_Tn.Text = tmp
                            Exit For
                        End If
                    End If
                Next n
                If (tmp = "-") Or (tmp = "+") Or (tmp = "") Then
                Else
                    If (CDbl(tmp) > 125) Or (CDbl(tmp) < -55) Or (Len(tmp) > 3) Then
                        ' Out-of-range input such as "150" or "-80" also becomes "99" in the box.
                        TextBox_radio_Tn.Text = "99"
                    End If
                End If
            Else
            End If
            If (TextBox_radio_Tn.Text = "") Or (TextBox_radio_Tn.Text = "+") Or (TextBox_radio_Tn.Text = "-") Then
                ' Empty text or a lone sign stores DS1820_8_MIN_MAX_W, not the "99" that the box
                ' itself falls back to.
                radio_cfg(sensor - 1).Tn = DS1820_8_MIN_MAX_W
            Else
                radio_cfg(sensor - 1).Tn = CInt(TextBox_radio_Tn.Text)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    '--------------------------------------- termo ---------------------------------------------------------------
    Private Sub TextBox_termo_code_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_termo_code.TextChanged
        Dim n As Integer
        Dim tmp As String
        Try
            tmp = TextBox_termo_code.Text
            If Not (tmp = "") Then
                For n = 1 To Len(tmp) ' check symbols!
                    ' Only upper-case hex digits pass, so lower-case input is cut off: "1Fa2"
                    ' becomes "1F". Unlike the temperature boxes the loop does not stop. Later
                    ' rejected characters leave the shorter text as it is, because Mid up to n - 1
                    ' returns all of it.
                    If ((Mid(tmp, n, 1)) <> "0" _
                        And (Mid(tmp, n, 1) <> "1") _
                        And (Mid(tmp, n, 1) <> "2") _
                        And (Mid(tmp, n, 1) <> "3") _
                        And (Mid(tmp, n, 1) <> "4") _
                        And (Mid(tmp, n, 1) <> "5") _
                        And (Mid(tmp, n, 1) <> "6") _
                        And (Mid(tmp, n, 1) <> "7") _
                        And (Mid(tmp, n, 1) <> "8") _
                        And (Mid(tmp, n, 1) <> "9") _
                        And (Mid(tmp, n, 1) <> "A") _
                        And (Mid(tmp, n, 1) <> "B") _
                        And (Mid(tmp, n, 1) <> "C") _
                        And (Mid(tmp, n, 1) <> "D") _
                        And (Mid(tmp, n, 1) <> "E") _
                        And (Mid(tmp, n, 1) <> "F")) Then
                        ' delete incorrect symbol
                        TextBox_termo_code.Text = Mid(TextBox_termo_code.Text, 1, n - 1)
                    End If
                Next n
                ' A pasted 20-digit code keeps its first 16 characters, and the assignment raises
                ' this handler again, which stores the shortened code.
                If Len(TextBox_termo_code.Text) > 16 Then ' system requirement (8 bytes - 16 symbols)
                    TextBox_termo_code.Text = Mid(TextBox_termo_code.Text, 1, 16)
                Else
                End If
            Else
            End If
            ' Stores whatever the box holds after filtering. This handler sets no minimum length,
            ' so a partly typed code is stored as it stands.
            termo_cfg(sensor - 1).code = TextBox_termo_code.Text
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub TextBox_termo_name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_termo_name.TextChanged
        Dim n As Integer
        Dim code As Integer
        Dim tmp As String
        Try
            tmp = TextBox_termo_name.Text
            If Not (tmp = "") Then
                For n = 1 To Len(tmp) ' check symbols!
                    If Not (Len(tmp) = 0) Then
                        code = Asc(Mid(tmp, n, 1))
                        ' Same three code ranges as the radio name, with the name cut before the
                        ' first rejected character.
                        If Not ((code >= &H20 And code <= OWNER8_PHONE_W8) Or (code >= PIN_CODE_W1 And code <= &H60) Or (code >= &H61 And code <= &H7E)) Then
                            ' delete incorrect symbol
                            TextBox_termo_name.Text = Mid(TextBox_termo_name.Text, 1, n - 1)
                        End If
                    End If
                Next
                If Len(TextBox_termo_name.Text) > 23 Then ' max name length
                    TextBox_termo_name.Text = Mid(TextBox_termo_name.Text, 1, 23)
                Else
                End If
            Else
            End If
            ' Writes into termo_cfg at the same sensor - 1 index that the radio page uses for
            ' radio_cfg.
            termo_cfg(sensor - 1).name = TextBox_termo_name.Text
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same mapping as the radio groups, in termo_cfg: gr1 sets group(0) and gr8 sets group(7).
    ''' </summary>
    Private Sub CheckBox_termo_gr1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_termo_gr1.CheckedChanged
        termo_cfg(sensor - 1).group(0) = CheckBox_termo_gr1.Checked
    End Sub
    Private Sub CheckBox_termo_gr2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_termo_gr2.CheckedChanged
        termo_cfg(sensor - 1).group(1) = CheckBox_termo_gr2.Checked
    End Sub
    Private Sub CheckBox_termo_gr3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_termo_gr3.CheckedChanged
        termo_cfg(sensor - 1).group(2) = CheckBox_termo_gr3.Checked
    End Sub
    Private Sub CheckBox_termo_gr4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_termo_gr4.CheckedChanged
        termo_cfg(sensor - 1).group(3) = CheckBox_termo_gr4.Checked
    End Sub
    Private Sub CheckBox_termo_gr5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_termo_gr5.CheckedChanged
        termo_cfg(sensor - 1).group(4) = CheckBox_termo_gr5.Checked
    End Sub
    Private Sub CheckBox_termo_gr6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_termo_gr6.CheckedChanged
        termo_cfg(sensor - 1).group(5) = CheckBox_termo_gr6.Checked
    End Sub
    Private Sub CheckBox_termo_gr7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_termo_gr7.CheckedChanged
        termo_cfg(sensor - 1).group(6) = CheckBox_termo_gr7.Checked
    End Sub
    Private Sub CheckBox_termo_gr8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_termo_gr8.CheckedChanged
        termo_cfg(sensor - 1).group(7) = CheckBox_termo_gr8.Checked
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' For MIDALIO-PRO
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub TextBox_termo_Tmin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_termo_Tmin.TextChanged
        ' Same rules as the radio Tmin box, with T_MIN as the default, stored in termo_cfg.
        Dim n As Integer
        Dim tmp As String
        Try
            tmp = TextBox_termo_Tmin.Text
            If Not (tmp = "") Then
                For n = 1 To Len(tmp) ' check symbols!
                    If ((Mid(tmp, n, 1)) <> "0" _
                        And (Mid(tmp, n, 1) <> "1") _
                        And (Mid(tmp, n, 1) <> "2") _
                        And (Mid(tmp, n, 1) <> "3") _
                        And (Mid(tmp, n, 1) <> "4") _
                        And (Mid(tmp, n, 1) <> "5") _
                        And (Mid(tmp, n, 1) <> "6") _
                        And (Mid(tmp, n, 1) <> "7") _
                        And (Mid(tmp, n, 1) <> "8") _
                        And (Mid(tmp, n, 1) <> "9")) Then
                        ' The sign is allowed only at n = 1, so "5+" is cut to "5" and "+5" is
                        ' kept.
                        If ((Mid(tmp, n, 1) = "-") Or (Mid(tmp, n, 1) = "+")) And (n = 1) Then
                            ' Correct symbol!
                        Else ' delete incorrect symbol
                            tmp = Mid(tmp, 1, n - 1)
                            If (n = 1) Then
                                ' A bad first character puts the default T_MIN in the box instead of
                                ' clearing it.
                                tmp = T_MIN
                            End If
                            TextBox_termo_Tmin.Text = tmp
                            ' Stops because tmp has been shortened, and the handler raised by the
                            ' assignment above has already checked and stored the new text.
                            Exit For
                        End If
                    End If
                Next n
                If (tmp = "-") Or (tmp = "+") Or (tmp = "") Then
                Else
                    ' The accepted range is -55 to 125 with at most three characters, so "+100" is
                    ' replaced by T_MIN even though it is in range.
                    If (CDbl(tmp) > 125) Or (CDbl(tmp) < -55) Or (Len(tmp) > 3) Then
                        TextBox_termo_Tmin.Text = T_MIN
                    End If
                End If
            Else
            End If
            If (TextBox_termo_Tmin.Text = "") Or (TextBox_termo_Tmin.Text = "+") Or (TextBox_termo_Tmin.Text = "-") Then
                ' Empty text or a lone sign stores T_MIN and leaves the box as typed.
                termo_cfg(sensor - 1).Tmin = T_MIN
            Else
                ' The text reaching CInt has passed the sign, digit and range checks, so "-55"
                ' stores -55 and "125" stores 125.
                termo_cfg(sensor - 1).Tmin = CInt(TextBox_termo_Tmin.Text)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class

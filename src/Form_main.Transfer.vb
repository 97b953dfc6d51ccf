Imports System.IO

Partial Public Class Form_main
    Inherits System.Windows.Forms.Form



    'чтение настроек из файла
    Private Sub Button_open_file_Click(sender As System.Object, e As System.EventArgs) Handles Button_open_file.Click

        Try

            Dim file_name = OpenFile()

            If file_name = "" Then
                MsgBox("Вы не выбрали файл!")
            Else


                ' Config must already be allocated; the file is read into it in place, filling at
                ' most Config.Length bytes.
                Using fsSource As FileStream = File.OpenRead(file_name)


                    ' Read the source file into a byte array.
                    fsSource.Read(Config, 0, Config.Length)

                End Using


                ' The checksum is checked before show_config, so a file that fails it is never
                ' displayed.
                If Check_config() = False Then
                    MsgBox("ОШИБКА КОНТРОЛЬНОЙ СУММЫ!!!")
                Else
                    show_config()
                End If


            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Returns the chosen path, or "" if the dialog is cancelled or fails.
    ''' </summary>
    Public Function OpenFile() As String

        Dim file_name_out = ""

        Try

            Dim Dialog1 As New OpenFileDialog
            Dialog1.Filter = "MIDALIO-PRO Format (*.p_c)|*.p_c"
            Dialog1.InitialDirectory = Me.Label_path.Text
            If Dialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                file_name_out = Dialog1.FileName
            End If
            OpenFile = file_name_out

        Catch ex As Exception
            MsgBox(ex.Message)
            OpenFile = file_name_out

        End Try


    End Function



    Private Sub Button_save_file_Click(sender As System.Object, e As System.EventArgs) Handles Button_save_file.Click

        Try

            Dim myDateTime As Date = System.DateTime.Now()

            refresh_config()
            ' CStr gives the date in the current culture's format; the replacements below strip
            ' ":", spaces, dots and slashes from it.
            Dim filename = CStr(myDateTime)
            filename = Replace(filename, ":", "-")
            filename = Replace(filename, " ", "-")
            filename = Replace(filename, ".", "-")
            filename = Replace(filename, "/", "-")

            ' Dots in HW, IMEI and SW become underscores, e.g. HW "2.1" gives "2_1", so only the
            ' extension's dot remains.
            filename = Replace(HW, ".", "_") + "_" + Replace(IMEI, ".", "_") + "_" + Replace(SW, ".", "_") + "_s_" + filename


            SaveFileDialog1.Filter = "MIDALIO-PRO Format (*.p_c)|*.p_c"
            SaveFileDialog1.FileName = filename
            SaveFileDialog1.InitialDirectory = Label_path.Text


            If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                Using fsSource As New FileStream(SaveFileDialog1.FileName,
                                                 FileMode.Create)


                    fsSource.Write(Config, 0, Config.Length)


                End Using

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Button_default_Click(sender As System.Object, e As System.EventArgs) Handles Button_default.Click
        Try
            set_default()
            ' The page that is open shows the factory values too.
            If TreeView_Config.SelectedNode IsNot Nothing Then TreeView_Config_AfterSelect(TreeView_Config, Nothing)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button_upload_Click(sender As System.Object, e As System.EventArgs) Handles Button_upload.Click

        Try

            Dim myDateTime As Date = System.DateTime.Now()

            Button_upload.Enabled = False
            Button_start.Enabled = True
            Button_stop.Enabled = False

            Dim filename = CStr(myDateTime)
            filename = Replace(filename, ":", "-")
            filename = Replace(filename, " ", "-")
            filename = Replace(filename, ".", "-")
            filename = Replace(filename, "/", "-")

            ' The name matches the save pattern but uses "_u_" instead of "_s_" and adds ".p_c"
            ' itself, since no dialog supplies the extension.
            File_Name_load = Label_path.Text + "\" + Replace(HW, ".", "_") + "_" + Replace(IMEI, ".", "_") + "_" + Replace(SW, ".", "_") + "_u_" + filename + ".p_c"

            ' Mode is set to UploadConfigMode before "U" is sent, so it is already in place when the
            ' device replies.
            Mode = UploadConfigMode
            port.SendCommand(UploadConfig_Command)


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub Button_download_Click(sender As System.Object, e As System.EventArgs) Handles Button_download.Click

        Try

            Dim myDateTime As Date = System.DateTime.Now()

            refresh_config()
            Dim filename = CStr(myDateTime)
            filename = Replace(filename, ":", "-")
            filename = Replace(filename, " ", "-")
            filename = Replace(filename, ".", "-")
            filename = Replace(filename, "/", "-")

            ' The name of the read uses "_u_"; the written image, kept once the panel answers "Ok",
            ' uses "_d_".
            File_Name_load = Label_path.Text + "\" + Replace(HW, ".", "_") + "_" + Replace(IMEI, ".", "_") + "_" + Replace(SW, ".", "_") + "_d_" + filename + ".p_c"

            ' Mode is set to DownloadConfigMode before "C" and the image are sent; the button stays
            ' disabled until ReadData's download branch has the panel's answer.
            Mode = DownloadConfigMode
            Button_download.Enabled = False
            port.SendCommand(DownloadConfig_Command)
            port.SendBytes(Config)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


End Class

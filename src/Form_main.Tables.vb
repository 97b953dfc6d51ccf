' Declares the form's fixed-size configuration arrays and byte buffer, and handles construction
' and disposal of its components.
Partial Public Class Form_main
    Inherits System.Windows.Forms.Form

    'Требуется для конструктора форм Windows Forms

#Region "Global_declaration"
    Dim vxod_cfg(10 - 1) As vxod_str
    Dim owner_cfg(8 - 1) As owner_str

    Dim radio_cfg(16 - 1) As radio_str
    Dim termo_cfg(8 - 1) As termo_str
    Dim IButton_cfg(12 - 1) As IButton_str

    Dim vyxod_cfg(8 - 1) As vyxod_str

    ''' <summary>
    ''' The upper bound of 8192 gives 8193 elements, the count held in Config_len.
    ''' </summary>
    Dim Config(8192) As Byte

    ''' <summary>
    ''' Equals the 12 elements of IButton_cfg.
    ''' </summary>
    Const IButton_max As Integer = 12
    Const Config_len As Integer = 8193
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally runs the base Dispose even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

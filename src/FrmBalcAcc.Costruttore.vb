Partial Public Class FrmBalcAcc
    Inherits System.Windows.Forms.Form

    'Является обязательной для конструктора форм Windows Forms

    Public GammaM As Single = 1.05
    ''' <summary>
    ''' Bounds are last indexes: descrPNS and PNS hold 14 elements each, 0 to 13.
    ''' </summary>
    Public descrPNS(13) As String
    Public PNS(13) As Single
    Public descrVLD(5) As String
    Public VLD(5) As Single

    Public Sub New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally runs this even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

''' <summary>
''' A user control that fills itself with one TextBox and forwards text, colours, alignment, border,
''' multiline and read-only settings to it, so forms can treat it as a text field. Its TestoChanged
''' event fires on every change of the inner text, including changes made through Testo or
''' aggValnDec.
''' </summary>
Public Class MyText
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents TextBox1 As TextBox
    ''' <summary>
    ''' Starts at 0, so aggValnDec rounds to whole numbers until Ndecimali is set; for example
    ''' "3.456" becomes "3".
    ''' </summary>
    Private nDec As Integer
    Public Event TestoChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Sub New()
        TextBox1 = New TextBox
        TextBox1.Dock = DockStyle.Fill
        Controls.Add(TextBox1)
    End Sub

    Public Property Testo() As String
        Get
            Return TextBox1.Text
        End Get
        Set(ByVal value As String)
            TextBox1.Text = value
        End Set
    End Property

    Public Property Ndecimali() As Integer
        Get
            Return nDec
        End Get
        Set(ByVal value As Integer)
            nDec = value
        End Set
    End Property

    Public Property ReadOnlyMyT() As Boolean
        Get
            Return TextBox1.ReadOnly
        End Get
        Set(ByVal value As Boolean)
            TextBox1.ReadOnly = value
        End Set
    End Property

    Public Property ColoreSfondo() As Color
        Get
            Return TextBox1.BackColor
        End Get
        Set(ByVal value As Color)
            TextBox1.BackColor = value
        End Set
    End Property

    Public Property ColoreTesto() As Color
        Get
            Return TextBox1.ForeColor
        End Get
        Set(ByVal value As Color)
            TextBox1.ForeColor = value
        End Set
    End Property

    'Allineamento del testo: 0 sinistra, 1 destra, 2 centro
    Public Property Align() As Integer
        Get
            Return TextBox1.TextAlign
        End Get
        Set(ByVal value As Integer)
            TextBox1.TextAlign = value
        End Set
    End Property

    'Bordo: 0 nessuno, 1 singolo, 2 3D
    Public Property BordoStyle() As Integer
        Get
            Return TextBox1.BorderStyle
        End Get
        Set(ByVal value As Integer)
            TextBox1.BorderStyle = value
        End Set
    End Property

    Public Property HeightMyT() As Single
        Get
            Return Height
        End Get
        Set(ByVal value As Single)
            ' The Single is converted to the Integer Height with VB rounding, so 20.5 becomes 20
            ' and 21.5 becomes 22.
            Height = value
        End Set
    End Property

    Public Property WidthMyT() As Single
        Get
            Return Width
        End Get
        Set(ByVal value As Single)
            Width = value
        End Set
    End Property

    Public Property Multilinea() As Boolean
        Get
            Return TextBox1.Multiline
        End Get
        Set(ByVal value As Boolean)
            TextBox1.Multiline = value
        End Set
    End Property

    'Riscrive il testo con il numero di decimali impostato
    Public Sub aggValnDec()
        ' When the formatted text differs, writing Testo raises TestoChanged again, so handlers
        ' run after a reformat. FormatNumber may also add group separators: 1234.5 with 2 decimals
        ' gives "1,234.50" in an English locale.
        If IsNumeric(Testo) Then Testo = FormatNumber(CDbl(Testo), nDec)
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' The control itself, not the inner TextBox, is passed as sender.
        RaiseEvent TestoChanged(Me, e)
    End Sub
End Class

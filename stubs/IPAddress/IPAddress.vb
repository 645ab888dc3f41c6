' Stand-in for the outside IP address entry control IPAddress.IPAddress (a UserControl whose
' library is not to be had here). Four boxes of up to three digits, joined with dots. IPAddress
' (and Text) reads and sets the dotted address; TextBackColor and TextColor colour the boxes.
Namespace Global.IPAddress

    Public Class IPAddress
        Inherits System.Windows.Forms.UserControl

        Private ReadOnly Parts(3) As System.Windows.Forms.TextBox

        Public Sub New()
            Dim W As Integer = 28
            Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            For i As Integer = 3 To 0 Step -1
                Parts(i) = New System.Windows.Forms.TextBox()
                Parts(i).BorderStyle = System.Windows.Forms.BorderStyle.None
                Parts(i).MaxLength = 3
                Parts(i).TextAlign = System.Windows.Forms.HorizontalAlignment.Center
                Parts(i).SetBounds(i * W + 2, 2, W - 6, 16)
                AddHandler Parts(i).KeyPress, AddressOf Part_KeyPress
                Me.Controls.Add(Parts(i))
                If i > 0 Then
                    Dim Dot As New System.Windows.Forms.Label()
                    Dot.Text = "."
                    Dot.SetBounds(i * W - 4, 2, 6, 16)
                    Me.Controls.Add(Dot)
                End If
            Next
        End Sub

        ' Digits only; a dot moves on to the next box.
        Private Sub Part_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
            If e.KeyChar = "."c Then
                e.Handled = True
                Me.SelectNextControl(CType(sender, System.Windows.Forms.Control), True, True, False, False)
            ElseIf Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
                e.Handled = True
            End If
        End Sub

        Public Property IPAddress() As String
            Get
                Return String.Join(".", Parts(0).Text, Parts(1).Text, Parts(2).Text, Parts(3).Text)
            End Get
            Set(ByVal value As String)
                Dim Octets() As String = If(value, "").Split("."c)
                For i As Integer = 0 To 3
                    Parts(i).Text = If(i < Octets.Length, Octets(i).Trim, "")
                Next
            End Set
        End Property

        Public Overrides Property Text() As String
            Get
                Return IPAddress
            End Get
            Set(ByVal value As String)
                IPAddress = value
            End Set
        End Property

        Public Property TextBackColor() As System.Drawing.Color
            Get
                Return Parts(0).BackColor
            End Get
            Set(ByVal value As System.Drawing.Color)
                Me.BackColor = value
                For Each P In Parts
                    P.BackColor = value
                Next
            End Set
        End Property

        Public Property TextColor() As System.Drawing.Color
            Get
                Return Parts(0).ForeColor
            End Get
            Set(ByVal value As System.Drawing.Color)
                For Each P In Parts
                    P.ForeColor = value
                Next
            End Set
        End Property

    End Class

End Namespace

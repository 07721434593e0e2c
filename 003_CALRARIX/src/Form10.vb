Public Class Form10

    Private Sub Form10_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Only builds controls; callers fill public textBox1 and checkBox1.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

    End Sub

    Private Sub textBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles textBox1.TextChanged

    End Sub
End Class

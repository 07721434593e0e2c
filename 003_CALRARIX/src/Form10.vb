Public Class Form10

    Private Sub Form10_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Builds controls and lets OK close the form; callers fill public textBox1 and checkBox1.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler button1.Click, Sub() Me.Close()

    End Sub

    Private Sub textBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles textBox1.TextChanged

    End Sub
End Class

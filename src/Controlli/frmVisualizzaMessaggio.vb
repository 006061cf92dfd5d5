Namespace Global.Controlli

    ''' <summary>
    ''' The program's message box. Kind 1 shows the text with OK; kind 2 with OK and Cancel. It
    ''' opens centred over the window whose location and size are given. ShowDialog returns OK
    ''' or Cancel.
    ''' </summary>
    Public Class frmVisualizzaMessaggio

        Public Sub New(ByVal tipo As Integer, ByVal testo As String, ByVal posizione As Point, ByVal dimensione As Size)
            InitializeComponent()
            txtMessaggio.Text = testo
            btnCancel.Visible = (tipo = 2)
            If tipo <> 2 Then Me.CancelButton = btnOK
            Me.StartPosition = FormStartPosition.Manual
            Me.Location = New Point(posizione.X + (dimensione.Width - Me.Width) \ 2, posizione.Y + (dimensione.Height - Me.Height) \ 2)
        End Sub

    End Class

End Namespace

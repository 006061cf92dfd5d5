Namespace Global.Controlli

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class frmVisualizzaMessaggio
        Inherits System.Windows.Forms.Form

        Friend WithEvents txtMessaggio As System.Windows.Forms.TextBox
        Friend WithEvents btnOK As System.Windows.Forms.Button
        Friend WithEvents btnCancel As System.Windows.Forms.Button

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.txtMessaggio = New System.Windows.Forms.TextBox()
            Me.btnOK = New System.Windows.Forms.Button()
            Me.btnCancel = New System.Windows.Forms.Button()
            Me.SuspendLayout()
            '
            'txtMessaggio
            '
            Me.txtMessaggio.BackColor = System.Drawing.Color.LightSkyBlue
            Me.txtMessaggio.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.txtMessaggio.Location = New System.Drawing.Point(12, 12)
            Me.txtMessaggio.Multiline = True
            Me.txtMessaggio.Name = "txtMessaggio"
            Me.txtMessaggio.ReadOnly = True
            Me.txtMessaggio.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
            Me.txtMessaggio.Size = New System.Drawing.Size(376, 110)
            Me.txtMessaggio.TabStop = False
            '
            'btnOK
            '
            Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.btnOK.Location = New System.Drawing.Point(212, 132)
            Me.btnOK.Name = "btnOK"
            Me.btnOK.Size = New System.Drawing.Size(85, 28)
            Me.btnOK.Text = "OK"
            '
            'btnCancel
            '
            Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.btnCancel.Location = New System.Drawing.Point(303, 132)
            Me.btnCancel.Name = "btnCancel"
            Me.btnCancel.Size = New System.Drawing.Size(85, 28)
            Me.btnCancel.Text = Global.EasyZ8AI.My.Resources.Annulla
            '
            'frmVisualizzaMessaggio
            '
            Me.AcceptButton = Me.btnOK
            Me.CancelButton = Me.btnCancel
            Me.BackColor = System.Drawing.Color.LightSkyBlue
            Me.ClientSize = New System.Drawing.Size(400, 172)
            Me.Controls.Add(Me.txtMessaggio)
            Me.Controls.Add(Me.btnOK)
            Me.Controls.Add(Me.btnCancel)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "frmVisualizzaMessaggio"
            Me.ShowInTaskbar = False
            Me.Text = "EasyZ8AI"
            Me.ResumeLayout(False)
            Me.PerformLayout()
        End Sub

    End Class

End Namespace

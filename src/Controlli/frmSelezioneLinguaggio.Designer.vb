Namespace Global.Controlli

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class frmSelezioneLinguaggio
        Inherits System.Windows.Forms.Form

        Friend WithEvents lstLingue As System.Windows.Forms.ListBox
        Friend WithEvents btnOK As System.Windows.Forms.Button
        Friend WithEvents btnCancel As System.Windows.Forms.Button

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.lstLingue = New System.Windows.Forms.ListBox()
            Me.btnOK = New System.Windows.Forms.Button()
            Me.btnCancel = New System.Windows.Forms.Button()
            Me.SuspendLayout()
            '
            'lstLingue
            '
            Me.lstLingue.Location = New System.Drawing.Point(12, 12)
            Me.lstLingue.Name = "lstLingue"
            Me.lstLingue.Size = New System.Drawing.Size(236, 95)
            '
            'btnOK
            '
            Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.btnOK.Location = New System.Drawing.Point(72, 118)
            Me.btnOK.Name = "btnOK"
            Me.btnOK.Size = New System.Drawing.Size(85, 28)
            Me.btnOK.Text = "OK"
            '
            'btnCancel
            '
            Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.btnCancel.Location = New System.Drawing.Point(163, 118)
            Me.btnCancel.Name = "btnCancel"
            Me.btnCancel.Size = New System.Drawing.Size(85, 28)
            Me.btnCancel.Text = Global.EasyZ8AI.My.Resources.Annulla
            '
            'frmSelezioneLinguaggio
            '
            Me.AcceptButton = Me.btnOK
            Me.CancelButton = Me.btnCancel
            Me.BackColor = System.Drawing.Color.LightSkyBlue
            Me.ClientSize = New System.Drawing.Size(260, 158)
            Me.Controls.Add(Me.lstLingue)
            Me.Controls.Add(Me.btnOK)
            Me.Controls.Add(Me.btnCancel)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "frmSelezioneLinguaggio"
            Me.ShowInTaskbar = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = Global.EasyZ8AI.My.Resources.Lingua
            Me.ResumeLayout(False)
        End Sub

    End Class

End Namespace

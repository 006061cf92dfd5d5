''' <summary>
''' Drives the real Procedura_guidata as a user would: shows it, pumps its messages, and answers
''' the modal message dialogs it opens.
''' </summary>
Public Class Finestra
    Implements IDisposable

    Public ReadOnly Form As Procedura_guidata
    ''' <summary>Texts of the message dialogs answered so far, in order.</summary>
    Public ReadOnly Messaggi As New List(Of String)
    Private risposte As New Queue(Of Boolean)
    ''' <summary>Paths for the next file dialogs, or the top folder to pick in a folder dialog (e.g. "Personal"), in order; Nothing cancels one.</summary>
    Public ReadOnly File As New Queue(Of String)
    ''' <summary>Languages to choose in the next language dialogs, as listed; Nothing cancels one.</summary>
    Public ReadOnly Lingua As New Queue(Of String)
    ''' <summary>What each language dialog listed.</summary>
    Public ReadOnly Elenchi As New List(Of List(Of String))
    Private WithEvents risponditore As New Timer With {.Interval = 50}

    Public Sub New()
        Form = New Procedura_guidata()
        Form.Show()
        Application.DoEvents()
        risponditore.Start()
    End Sub

    ''' <summary>The next message dialogs are answered with OK (True) or Cancel (False); unlisted ones with OK.</summary>
    Public Sub Rispondi(ParamArray ok() As Boolean)
        For Each b In ok
            risposte.Enqueue(b)
        Next
    End Sub

    Private Sub risponditore_Tick(sender As Object, e As EventArgs) Handles risponditore.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible Then Continue For
            Dim msg = TryCast(f, Controlli.frmVisualizzaMessaggio)
            If msg IsNot Nothing Then
                Messaggi.Add(msg.txtMessaggio.Text)
                Dim ok As Boolean = If(risposte.Count > 0, risposte.Dequeue(), True)
                If ok Then msg.btnOK.PerformClick() Else msg.btnCancel.PerformClick()
            ElseIf TypeOf f Is Controlli.frmSelezioneLinguaggio Then
                Dim lingue = CType(f, Controlli.frmSelezioneLinguaggio)
                Elenchi.Add(lingue.lstLingue.Items.Cast(Of String).ToList())
                Dim scelta = If(Lingua.Count > 0, Lingua.Dequeue(), Nothing)
                If scelta Is Nothing Then
                    lingue.btnCancel.PerformClick()
                Else
                    lingue.lstLingue.SelectedItem = scelta
                    lingue.btnOK.PerformClick()
                End If
            ElseIf f.GetType().Name = "DialogForm" Then
                ' Mono's file and folder dialogs: a file name goes in the editable combo, a folder
                ' is picked in the tree, then Open, Save or OK; Nothing cancels.
                Dim ctl = Tutti(f)
                Dim nome = If(File.Count > 0, File.Dequeue(), Nothing)
                If nome Is Nothing Then
                    ctl.OfType(Of Button).First(Function(b) b.Text = "Cancel").PerformClick()
                Else
                    Dim combo = ctl.OfType(Of ComboBox).FirstOrDefault(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList)
                    If combo IsNot Nothing Then combo.Text = nome
                    For Each albero In ctl.OfType(Of TreeView)
                        albero.SelectedNode = albero.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = nome)
                    Next
                    ctl.OfType(Of Button).First(Function(b) b.Text = "Open" OrElse b.Text = "Save" OrElse b.Text = "OK").PerformClick()
                End If
            End If
        Next
    End Sub

    Private Shared Function Tutti(c As Control) As List(Of Control)
        Dim l As New List(Of Control)
        For Each figlio As Control In c.Controls
            l.Add(figlio)
            l.AddRange(Tutti(figlio))
        Next
        Return l
    End Function

    ''' <summary>The page the wizard shows.</summary>
    Public ReadOnly Property Pagina As TabPage
        Get
            Return Form.Tab.TabPages(0)
        End Get
    End Property

    ''' <summary>Pumps messages until cond holds or the time runs out; returns cond.</summary>
    Public Function Attendi(cond As Func(Of Boolean), Optional ms As Integer = 10000) As Boolean
        Dim t = Stopwatch.StartNew()
        While Not cond() AndAlso t.ElapsedMilliseconds < ms
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Return cond()
    End Function

    ''' <summary>Manual connection (pages 0, 1, 11) to the stand-in at address addr.</summary>
    Public Sub Connetti(Optional addr As Integer = 1)
        Form.btnAvanti.PerformClick()
        Form.btnRicercaMan.PerformClick()
        Form.cmbModbusCom.SelectedItem = Modulo.Porta
        Form.numModbusAddr.Value = addr
        Form.btnAvanti.PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Rispondi(True)
        If Not Form.IsDisposed Then Form.Close()
        Attendi(Function() Form.IsDisposed, 2000)
        risponditore.Stop()
        If Not Form.IsDisposed Then Form.Dispose()
    End Sub
End Class

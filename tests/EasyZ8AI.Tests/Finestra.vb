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
            Dim msg = TryCast(f, Controlli.frmVisualizzaMessaggio)
            If msg IsNot Nothing AndAlso msg.Visible Then
                Messaggi.Add(msg.txtMessaggio.Text)
                Dim ok As Boolean = If(risposte.Count > 0, risposte.Dequeue(), True)
                If ok Then msg.btnOK.PerformClick() Else msg.btnCancel.PerformClick()
            End If
        Next
    End Sub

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

    Public Sub Dispose() Implements IDisposable.Dispose
        Rispondi(True)
        If Not Form.IsDisposed Then Form.Close()
        Attendi(Function() Form.IsDisposed, 2000)
        risponditore.Stop()
        If Not Form.IsDisposed Then Form.Dispose()
    End Sub
End Class

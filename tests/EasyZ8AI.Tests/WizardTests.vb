<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test builds a new Finestra, and the assembly attribute runs tests one at a time so they
''' never share the serial port.
''' </summary>
Public Class WizardTests

    <Fact>
    Public Sub StartShowsPageZeroWithVersionAndNotConnected()
        Using w As New Finestra()
            Assert.Same(w.Form.TabPage35, w.Pagina)
            Assert.StartsWith("VER ", w.Form.Label_version.Text)
            Assert.Equal(EasyZ8AI.My.Resources.StNonConnesso, w.Form.txtStato.Text)
        End Using
    End Sub

    ''' <summary>
    ''' Avanti goes from TabPage35 to TabPage30, Indietro goes back, and Home jumps to TabPage30.
    ''' </summary>
    <Fact>
    Public Sub AvantiIndietroAndHomeMoveThroughThePages()
        Using w As New Finestra()
            w.Form.btnAvanti.PerformClick()
            Assert.Same(w.Form.TabPage30, w.Pagina)
            w.Form.btnIndietro.PerformClick()
            Assert.Same(w.Form.TabPage35, w.Pagina)
            w.Form.ButtonHome.PerformClick()
            Assert.Same(w.Form.TabPage30, w.Pagina)
        End Using
    End Sub

    ''' <summary>
    ''' The first FinePrg dialog is answered Cancel, so the form survives; the second is answered
    ''' OK, so Close disposes it.
    ''' </summary>
    <Fact>
    Public Sub ClosingAsksAndCancelKeepsTheWindowOpen()
        Using w As New Finestra()
            w.Rispondi(False)
            w.Form.ExitToolStripMenuItem.PerformClick()
            Assert.False(w.Form.IsDisposed)
            Assert.Equal({EasyZ8AI.My.Resources.FinePrg}, w.Messaggi)
            w.Rispondi(True)
            w.Form.Close()
            Assert.True(w.Form.IsDisposed)
        End Using
    End Sub
End Class

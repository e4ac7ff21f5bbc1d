Imports Semafori

''' <summary>
''' Each test except the closing one runs frmSemafori in-process through Esegui, one step per Func,
''' with the I/O panel standing in for the controller; two tests then repeat their clicks on the
''' real program with Programma.
''' </summary>
Public Class ProvaSemafori
    ''' <summary>
    ''' Subclassing the application class gives access to the protected OnCreateMainForm, so the
    ''' test gets the same main form the program starts with.
    ''' </summary>
    Private Class Avvio
        Inherits Global.Semafori.My.MyApplication
        Public Function FinestraPrincipale() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    ''' <summary>
    ''' The step clicks btnStart once and returns True at once, so the next step begins on the
    ''' following tick.
    ''' </summary>
    Private Shared Function Start(ByVal frm As frmSemafori) As Func(Of Boolean)
        Return Function()
                   frm.btnStart.PerformClick()
                   Return True
               End Function
    End Function

    ''' <summary>
    ''' A step that sets (or clears) a channel on the I/O panel, as the controller does.
    ''' </summary>
    Private Shared Function Imposta(ByVal frm As frmSemafori, ByVal stato As Boolean, ByVal ParamArray canali() As Integer) As Func(Of Boolean)
        ' Setting Checked works on any channel, whatever its AutoCheck; for an input channel
        ' ReadAllInputs passes the new state to the program on its next read.
        Return Function()
                   For Each n As Integer In canali
                       Canale(frm, n).Checked = stato
                   Next
                   Return True
               End Function
    End Function

    <Fact>
    Public Sub Avvio_MostraIncrocioEPannello()
        Dim frm As frmSemafori = CType(New Avvio().FinestraPrincipale(), frmSemafori)
        ' Load runs its loop inside Show, so the first step waits until both the main window and
        ' the I/O panel are actually shown.
        Esegui(frm, Function() frm.Visible AndAlso frm.frmDigitalIO.Visible,
                    Function()
                        Assert.Equal("Incrocio", frm.Text)
                        ' One check box per line of the channel file, which is expected to list 20
                        ' channels.
                        Assert.Equal(20, frm.frmDigitalIO.Controls.OfType(Of CheckBox).Count)
                        For i As Integer = 0 To 3
                            ' _PicLuci_0 to _PicLuci_3 hold the lamp images: 0 is used for an off
                            ' lamp, 1 green, 2 yellow, 3 red.
                            Assert.NotNull(Immagine(frm, i))
                        Next
                        Return True
                    End Function)
    End Sub

    <Fact>
    Public Sub Start_RiempieLeCodeEDisabilitaIlPulsante()
        Dim frm As New frmSemafori
        ' An empty Ovest box must give an empty queue; each range below allows one car more
        ' because an arrival can come in before the check.
        frm.txtNInizInEstDritto.Text = "2"
        frm.txtNInizInEstSinistra.Text = "1"
        frm.txtNInizInOvest.Text = ""
        frm.txtNInizInSud.Text = "3"
        Esegui(frm, Start(frm),
               Function() frm._txtNelem_3.Text <> "",
               Function()
                   Assert.False(frm.btnStart.Enabled)
                   Assert.InRange(Conta(frm._txtNelem_0), 2, 3)
                   Assert.InRange(Conta(frm._txtNelem_1), 1, 2)
                   Assert.InRange(Conta(frm._txtNelem_2), 0, 1)
                   Assert.InRange(Conta(frm._txtNelem_3), 3, 4)
                   ' Start must write capacity 30 for every queue and thresholds 50, 20, 50 and
                   ' 30, whatever was in the boxes before.
                   Assert.Equal({"30", "30", "30", "30"}, {frm._txtMaxElementi_0.Text, frm._txtMaxElementi_1.Text, frm._txtMaxElementi_2.Text, frm._txtMaxElementi_3.Text})
                   Assert.Equal({"50", "20", "50", "30"}, {frm._txtSoglia_0.Text, frm._txtSoglia_1.Text, frm._txtSoglia_2.Text, frm._txtSoglia_3.Text})
                   ' One arrival (In) and one departure (Out) window per direction must exist once
                   ' Start has run.
                   For Each nome As String In {"InEstDritto", "InEstSinistra", "InOvest", "InSud", "OutEstDritto", "OutEstSinistra", "OutOvest", "OutSud"}
                       Assert.NotNull(Finestra(nome))
                   Next
                   Return True
               End Function)
    End Sub

    <Fact>
    Public Sub Arrivi_AggiungonoAutoEAccendonoLaPresenza()
        Dim frm As New frmSemafori
        Esegui(frm, Start(frm),
               Function()
                   ' Presence channel 0 is off right after Start; the next steps wait for a car in
                   ' queue 0 and then for its presence channel to come on.
                   Assert.False(Canale(frm, 0).Checked)
                   Return True
               End Function,
               Function() frm._txtNelem_0.Text <> "" AndAlso Conta(frm._txtNelem_0) > 0,
               Function() Canale(frm, 0).Checked)
    End Sub

    <Fact>
    Public Sub CodaPiena_AccendeIlSuoCanaleEUnaSogliaNuovaLoRiverifica()
        Dim frm As New frmSemafori
        Dim soglie() As TextBox = {frm._txtSoglia_0, frm._txtSoglia_1, frm._txtSoglia_2, frm._txtSoglia_3}
        ' EstDritto 5, EstSinistra 6, Ovest 7, Sud 4
        Dim canali() As Integer = {5, 6, 7, 4}
        Dim passi As New List(Of Func(Of Boolean))
        ' Twenty cars per queue are enough to put every queue over its default threshold, as the
        ' step after Start expects of channels 4 to 7.
        frm.txtNInizInEstDritto.Text = "20"
        frm.txtNInizInEstSinistra.Text = "20"
        frm.txtNInizInOvest.Text = "20"
        frm.txtNInizInSud.Text = "20"
        ' A threshold typed before Start has no queue to go to; Start writes the boxes anew.
        passi.Add(Function()
                      soglie(0).Text = "5"
                      Return True
                  End Function)
        passi.Add(Start(frm))
        ' Both the full channels 4 to 7 and the presence channels 0 to 3 must be on before the
        ' thresholds change.
        passi.Add(Function() {4, 5, 6, 7, 0, 1, 2, 3}.All(Function(n) Canale(frm, n).Checked))
        ' Raising every threshold to 1000 must clear all four full channels while the queues keep
        ' their cars.
        passi.Add(Function()
                      For Each txt As TextBox In soglie
                          txt.Text = "1000"
                      Next
                      Return True
                  End Function)
        passi.Add(Function() Not {4, 5, 6, 7}.Any(Function(n) Canale(frm, n).Checked))
        For k As Integer = 0 To 3
            ' The copy gives each lambda its own queue index; capturing k itself would leave every
            ' step with the loop's final value.
            Dim i As Integer = k
            passi.Add(Function()
                          ' Threshold 1 on one queue must light only that queue's full channel,
                          ' and setting 1000 again must clear it before the next queue is tried.
                          soglie(i).Text = "1"
                          Return True
                      End Function)
            passi.Add(Function() Canale(frm, canali(i)).Checked)
            passi.Add(Function()
                          Assert.Equal(1, {4, 5, 6, 7}.Count(Function(n) Canale(frm, n).Checked))
                          soglie(i).Text = "1000"
                          Return True
                      End Function)
            passi.Add(Function() Not Canale(frm, canali(i)).Checked)
        Next
        Esegui(frm, passi.ToArray())
    End Sub

    <Fact>
    Public Sub Luci_ICanaliDelControlloreAccendonoLeLoroLampade()
        Dim frm As New frmSemafori
        Dim lampade As New Dictionary(Of Integer, PictureBox) From {
            {11, frm.imgVerdeEst}, {12, frm.imgFrecciaVerdeEst}, {13, frm.imgVerdeOvest}, {14, frm.imgVerdeSud},
            {15, frm.imgRossoEst}, {16, frm.imgRossoOvest}, {17, frm.imgRossoSud}, {18, frm.imgGialloEst},
            {19, frm.imgGialloOvest}, {20, frm.imgFrecciaGiallaEst}, {21, frm.imgGialloSud}, {22, frm.imgFrecciaRossaEst}}
        ' Image per lamp channel: 1 green, 2 yellow, 3 red.
        Dim colori As New Dictionary(Of Integer, Integer) From {
            {11, 1}, {12, 1}, {13, 1}, {14, 1}, {15, 3}, {16, 3}, {17, 3}, {18, 2}, {19, 2}, {20, 2}, {21, 2}, {22, 3}}
        Dim passi As New List(Of Func(Of Boolean)) From {Start(frm)}
        For Each c As Integer In lampade.Keys
            Dim n As Integer = c
            passi.Add(Imposta(frm, True, n))
            ' The lamp's image is compared by reference with the shared _PicLuci image for its
            ' colour, so the step waits until the program has copied it.
            passi.Add(Function() lampade(n).Image Is Immagine(frm, colori(n)))
            passi.Add(Function()
                          ' While one channel is on, every other lamp must still show image 0, the
                          ' off image.
                          Assert.True(lampade.Where(Function(l) l.Key <> n).All(Function(l) l.Value.Image Is Immagine(frm, 0)))
                          Return True
                      End Function)
            passi.Add(Imposta(frm, False, n))
            passi.Add(Function() lampade(n).Image Is Immagine(frm, 0))
        Next
        Esegui(frm, passi.ToArray())
    End Sub

    <Fact>
    Public Sub Partenze_IlVerdeFaUscireLeAutoEIlRossoLeFerma()
        Dim frm As New frmSemafori
        Dim attese() As TextBox = {frm._txtMaxAttesa_0, frm._txtMaxAttesa_1, frm._txtMaxAttesa_2, frm._txtMaxAttesa_3}
        Dim contate As Integer
        frm.txtNInizInEstDritto.Text = "20"
        frm.txtNInizInEstSinistra.Text = "20"
        frm.txtNInizInOvest.Text = "20"
        frm.txtNInizInSud.Text = "20"
        ' Has a car left queue i? Only departures set its longest wait.
        Dim Uscite = Function(i As Integer) attese(i).Text <> "" AndAlso CDbl(attese(i).Text) > 0
        ' Greens for east straight and east left (11, 12) must let cars leave queues 0 and 1;
        ' fewer than 18 of 20 cars in queue 0 shows departures outpacing arrivals.
        Esegui(frm, Start(frm),
               Imposta(frm, True, 11, 12),
               Function() Uscite(0) AndAlso Uscite(1) AndAlso Conta(frm._txtNelem_0) < 18,
               Function()
                   ' West and south are still red, so their queues must show no departure yet.
                   Assert.False(Uscite(2) OrElse Uscite(3))
                   ' With several departures the mean and the spread of the waits are both above
                   ' zero.
                   Assert.True(CDbl(frm._txtAttesaMedia_0.Text) > 0)
                   Assert.True(CDbl(frm._txtSigmaAttesa_0.Text) > 0)
                   Return True
               End Function,
               Imposta(frm, False, 11, 12),
               Imposta(frm, True, 13),
               Function() Uscite(2),
               Imposta(frm, False, 13),
               Imposta(frm, True, 14),
               Function() Uscite(3),
               Imposta(frm, False, 14),
               Pausa(0.1),
               Function()
                   ' The 0.1 s pause lets the last light change take effect; after it, with every
                   ' green off, queue 0 may only grow over 1.5 s.
                   contate = Conta(frm._txtNelem_0)
                   Return True
               End Function,
               Pausa(1.5),
               Function()
                   Assert.True(Conta(frm._txtNelem_0) >= contate)
                   Return True
               End Function)
    End Sub

    ''' <summary>
    ''' The error box, once it is shown.
    ''' </summary>
    Private Shared Function Scatola() As Form
        ' Nothing until the "Errore" box is visible, so a step can wait on it by returning False.
        Dim f As Form = Finestra("Errore")
        Return If(f IsNot Nothing AndAlso f.Visible, f, Nothing)
    End Function

    Private Shared Function Pulsante(ByVal risposta As String) As Button
        Return Scatola().Controls.OfType(Of Button).Single(Function(b) b.Text = risposta)
    End Function

    ''' <summary>
    ''' The step waits for the error box, then presses the button whose caption is risposta.
    ''' </summary>
    Private Shared Function Premi(ByVal risposta As String) As Func(Of Boolean)
        Return Function()
                   If Scatola() Is Nothing Then Return False
                   Pulsante(risposta).PerformClick()
                   Return True
               End Function
    End Function

    <Fact>
    Public Sub Conflitto_RiprovaRipeteIgnoraTaceFinoAlReset()
        Dim frm As New frmSemafori
        ' Greens for west and south together (13, 14) make a conflict and bring up the box; after
        ' Retry the box must come back, after Ignore it must stay away for 0.5 s though the lights
        ' are unchanged, and after cmdReset it must come back again, until the two channels are
        ' cleared.
        Esegui(frm, Start(frm),
               Imposta(frm, True, 13, 14),
               Premi("Retry"),
               Pausa(0.2),
               Premi("Ignore"),
               Pausa(0.5),
               Function()
                   Assert.Null(Scatola())
                   frm.cmdReset.PerformClick()
                   Return True
               End Function,
               Premi("Ignore"),
               Imposta(frm, False, 13, 14))
    End Sub

    <Fact>
    Public Sub Conflitto_AbortChiudeIlProgramma()
        Dim frm As New frmSemafori
        Dim avvio, verdeOvest, verdeSud, abort As Rectangle
        ' The in-process run records the bounds of the start button, the two channel boxes and the
        ' Abort button, each relative to its parent; Ignore then closes the box so Show can
        ' return.
        Esegui(frm, Start(frm),
               Imposta(frm, True, 13, 14),
               Function()
                   If Scatola() Is Nothing Then Return False
                   avvio = frm.btnStart.Bounds
                   verdeOvest = Canale(frm, 13).Bounds
                   verdeSud = Canale(frm, 14).Bounds
                   abort = Pulsante("Abort").Bounds
                   Return True
               End Function,
               Premi("Ignore"))
        ' The same clicks on the real program must end its process through Abort; Finito only
        ' waits for the exit.
        Using programma As New Programma
            programma.Clicca("Incrocio", avvio)
            programma.Clicca("I/O digitale", verdeOvest)
            programma.Clicca("I/O digitale", verdeSud)
            programma.Clicca("Errore", abort)
            Assert.True(programma.Finito())
        End Using
    End Sub

    <Fact>
    Public Sub Fine_ChiudeIlProgramma()
        Dim frm As New frmSemafori
        Dim fine As Rectangle
        ' Command1's bounds are taken in-process, and a click there in the real program must end
        ' it.
        Esegui(frm, Function() frm.Visible,
               Function()
                   fine = frm.Command1.Bounds
                   Return True
               End Function)
        Using programma As New Programma
            programma.Clicca("Incrocio", fine)
            Assert.True(programma.Finito())
        End Using
    End Sub

    ''' <summary>
    ''' Closing the window, as its title bar's close button does, ends the loop in Load, so Show
    ''' returns without the timer having to end it.
    ''' </summary>
    <Fact>
    Public Sub Chiusura_FaFinireIlCicloDelProgramma()
        Dim frm As New frmSemafori
        Dim scaduto As Boolean
        Dim limite As Date = Now.AddSeconds(10)
        Dim tmr As New Timer With {.Interval = 20}
        ' The first tick presses Start and the next closes the window; the 10 s limit marks a loop
        ' that never ends.
        AddHandler tmr.Tick, Sub()
                                 If Now > limite Then
                                     scaduto = True
                                     tmr.Stop()
                                     Throw New TimeoutException
                                 End If
                                 If frm.btnStart.Enabled Then frm.btnStart.PerformClick() Else frm.Close()
                             End Sub
        tmr.Start()
        Try
            frm.Show()
        Finally
            tmr.Dispose()
            ChiudiTutto()
        End Try
        Assert.False(scaduto)
        ' Closing must end the loop in Load and leave the form disposed.
        Assert.True(frm.IsDisposed)
    End Sub

    <Fact>
    Public Sub Reset_RifaLeCodeDalleCaselle()
        Dim frm As New frmSemafori
        Dim vecchia As Form = Nothing
        ' Twenty cars in Ovest light its full channel 7; the reset then rebuilds queue 2 from the
        ' box, now 2.
        frm.txtNInizInOvest.Text = "20"
        Esegui(frm, Start(frm),
               Function() Canale(frm, 7).Checked,
               Function()
                   vecchia = Finestra("InOvest")
                   frm.txtNInizInOvest.Text = "2"
                   frm.cmdReset.PerformClick()
                   Return True
               End Function,
               Pausa(0.1),
               Function()
                   ' Reset must give 2 cars (3 with an arrival), clear channel 7, dispose the old
                   ' InOvest window and make a new one.
                   Assert.InRange(Conta(frm._txtNelem_2), 2, 3)
                   Assert.False(Canale(frm, 7).Checked)
                   Assert.True(vecchia.IsDisposed)
                   Assert.NotNull(Finestra("InOvest"))
                   Return True
               End Function)
    End Sub

    <Fact>
    Public Sub Distribuzioni_UnClicMostraLeFinestreDellaCoda()
        Dim frm As New frmSemafori
        ' Finestra gives Nothing for a window that does not exist, so Visibile is used only after
        ' Start.
        Dim Visibile = Function(nome As String) Finestra(nome).Visible
        Esegui(frm, Function()
                        ' Before Start there are no windows to show.
                        For Each c As Control In {frm.lblInEstDritto, frm.lblInEstSinistra, frm.lblInOvest, frm.lblInSud, frm._txtMaxAttesa_0}
                            Clicca(c)
                        Next
                        Return True
                    End Function,
               Start(frm),
               Function()
                   ' A queue's count box shows both its In and Out windows and no other; a label
                   ' shows only the In window, and MaxAttesa_0 shows queue 0's In window.
                   Clicca(frm._txtNelem_1)
                   Assert.True(Visibile("InEstSinistra") AndAlso Visibile("OutEstSinistra"))
                   Assert.False(Visibile("InOvest") OrElse Visibile("InEstDritto") OrElse Visibile("OutOvest"))
                   Clicca(frm.lblInOvest)
                   Assert.True(Visibile("InOvest"))
                   Assert.False(Visibile("OutOvest"))
                   Clicca(frm._txtMaxAttesa_0)
                   Assert.True(Visibile("InEstDritto"))
                   Return True
               End Function)
    End Sub
End Class

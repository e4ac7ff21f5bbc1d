' Simulates a four-way traffic-light crossing whose lamps are driven through a digital I/O form,
' and checks the lamp states against the crossing's rules. Load builds the control arrays and then
' stays in a loop. Once Start sets simula, each pass of that loop reads the I/O channels, reports
' forbidden green combinations, starts or stops a departure timer when its green lamp changes,
' writes queue presence into sensor channels and redraws. comincia, run by Start and Reset,
' rebuilds the four queues and the eight distribution forms. Each form's Trigger adds or removes
' one car and restarts its own timer.
Option Explicit On
Imports gamon.SimulationObjects
Imports gamon.IO.Digital

Public Class frmSemafori
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Created along with the form, before Load runs. Every StatoCanali index in this file is a
    ''' channel of this form: inputs 0 to 7 and lamp outputs 11 to 22. The loop in Load reads,
    ''' changes and writes them through it.
    ''' </summary>
    Public frmDigitalIO As gamon.IO.Digital.frmDIO = New frmDIO(".\semafori.dio", 3)

	''' <summary>
	''' Stays False until Start is clicked, so until then the loop in Load only pumps window
	''' messages. Reset does not change it.
	''' </summary>
	Dim simula As Boolean = False

    ''' <summary>
    ''' Approach queues. Because they are WithEvents, each new clsCoda that comincia assigns takes
    ''' over the CodaPiena and CodaNonPiena handlers, which are detached from the object it
    ''' replaces.
    ''' </summary>
    Dim WithEvents CodaEstDritto As clsCoda
    Dim WithEvents CodaEstSinistra As clsCoda
    Dim WithEvents CodaOvest As clsCoda
    Dim WithEvents CodaSud As clsCoda

    ''' <summary>
    ''' Arrival distributions, one per queue, and each Trigger adds one car. The Tag set in
    ''' comincia, 0 to 3, tells DistribuzioneIn_Trigger which queue to fill.
    ''' </summary>
    Dim WithEvents InEstDritto As frmEventDistribution
    Dim WithEvents InEstSinistra As frmEventDistribution
    Dim WithEvents InOvest As frmEventDistribution
    Dim WithEvents InSud As frmEventDistribution

    ''' <summary>
    ''' Departure distributions, and each Trigger removes one car. The main loop starts and stops
    ''' their timers as the matching green lamp turns on and off; comincia does not start them.
    ''' </summary>
    Dim WithEvents OutEstDritto As frmEventDistribution
    Dim WithEvents OutEstSinistra As frmEventDistribution
    Dim WithEvents OutOvest As frmEventDistribution
    Dim WithEvents OutSud As frmEventDistribution

    ''' <summary>
    ''' Four-slot control arrays, 0 to 3, filled in Load. Slot i matches Code item i + 1 and the
    ''' distribution forms with Tag i. picLuci only supplies images: SistemaGrafica uses slot 0 for
    ''' an unlit lamp, 1 for green, 2 for yellow and 3 for red.
    ''' </summary>
    Dim picLuci(3) As PictureBox
    Dim txtAttesaMedia(3) As TextBox
    Dim txtMaxAttesa(3) As TextBox
    Dim txtMaxElementi(3) As TextBox
    Dim txtSigmaAttesa(3) As TextBox
    Dim txtNelem(3) As TextBox
    Dim txtSoglia(3) As TextBox

    ''' <summary>
    ''' These collections are 1-based and follow the order in which comincia adds to them. Code item
    ''' 1 is CodaEstDritto, 2 CodaEstSinistra, 3 CodaOvest and 4 CodaSud, and both distribution
    ''' collections keep the same order. Items are Object, so member calls on them are bound at run
    ''' time.
    ''' </summary>
    Dim Code As Collection = New Collection
    Dim DistribuzioniIn As Collection = New Collection
    Dim DistribuzioniOut As Collection = New Collection

    Dim ScalaTempo As Single

    Dim NuovaAuto As clsAuto
    ''' <summary>
    ''' Choosing Ignore in Errore sets this, which silences every later rule message. Only Reset
    ''' clears it.
    ''' </summary>
    Dim IgnoraErrori As Boolean

    Dim booSimulaSemafori As Boolean

    ' The green lamps' states as the main loop last saw them. Reset clears them, so a lamp that is
    ' still green starts the new departure processes.
    Dim booLuceFrecciaVerdeEst As Boolean
    Dim booLuceVerdeEst As Boolean
    Dim booLuceVerdeOvest As Boolean
    Dim booLuceVerdeSud As Boolean


    'Costante che indica il primo sensore di presenza in ingresso
    '(per verificare il numero di ingressi i sensori hanno sempre gli
    'indici successivi a questo). Se leggendo un ingresso risulta essere
    'l'indice del canale diviso per NSS puo' essere considerato un SENSORE, in
    'caso contrario è un comando o una bobima e quindi si governa con
    'la selezione dei comandi
    Private Const PrimoSensorePresenza As Short = 0
    ''' <summary>
    ''' Queue-full sensors take channels 4 to 7, right after the four presence sensors.
    ''' </summary>
    Private Const PrimoSensorePieno As Short = 4

    'Definizione vettori indici input
    Private Const SensPresenzaEstDritto As Short = PrimoSensorePresenza
    Private Const SensPresenzaEstSinistra As Short = PrimoSensorePresenza + 1
    Private Const SensPresenzaOvest As Short = PrimoSensorePresenza + 2
    Private Const SensPresenzaSud As Short = PrimoSensorePresenza + 3
    'Definizione vettori indici input sensore coda piena
    Private Const SensPienoEstDritto As Short = PrimoSensorePieno + 1
    Private Const SensPienoEstSinistra As Short = PrimoSensorePieno + 2
    Private Const SensPienoOvest As Short = PrimoSensorePieno + 3
    Private Const SensPienoSud As Short = PrimoSensorePieno

    'Definizione vettori indici output
    Private Const LuceRossaEst As Short = 15
    Private Const LuceGiallaEst As Short = 18
    Private Const LuceVerdeEst As Short = 11
    Private Const FrecciaVerdeEst As Short = 12
    Private Const LuceRossaOvest As Short = 16
    Private Const LuceGiallaOvest As Short = 19
    Private Const LuceVerdeOvest As Short = 13
    Private Const LuceRossaSud As Short = 17
    Private Const LuceVerdeSud As Short = 14
    Private Const FrecciaGiallaEst As Short = 20
    Private Const LuceGiallaSud As Short = 21
    Private Const FrecciaRossaEst As Short = 22


    Private Sub cmdReset_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReset.Click
        comincia()
        ' Clearing IgnoraErrori lets rule messages show again after an earlier Ignore. The lamp
        ' flags are cleared after comincia has built the new departure forms.
        IgnoraErrori = False
        booLuceFrecciaVerdeEst = False : booLuceVerdeEst = False : booLuceVerdeOvest = False : booLuceVerdeSud = False
    End Sub

    Private Sub frmSemafori_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Gathers the designer's numbered controls into arrays. Each Tag holds its slot, so the
        ' shared handlers below can tell which approach raised an event.
        picLuci(0) = _PicLuci_0
        picLuci(1) = _PicLuci_1
        picLuci(2) = _PicLuci_2
        picLuci(3) = _PicLuci_3

        picLuci(0).Tag = 0
        picLuci(1).Tag = 1
        picLuci(2).Tag = 2
        picLuci(3).Tag = 3


        txtAttesaMedia(0) = _txtAttesaMedia_0
        txtAttesaMedia(1) = _txtAttesaMedia_1
        txtAttesaMedia(2) = _txtAttesaMedia_2
        txtAttesaMedia(3) = _txtAttesaMedia_3

        txtAttesaMedia(0).Tag = 0
        txtAttesaMedia(1).Tag = 1
        txtAttesaMedia(2).Tag = 2
        txtAttesaMedia(3).Tag = 3

        txtMaxAttesa(0) = _txtMaxAttesa_0
        txtMaxAttesa(1) = _txtMaxAttesa_1
        txtMaxAttesa(2) = _txtMaxAttesa_2
        txtMaxAttesa(3) = _txtMaxAttesa_3
        txtMaxAttesa(0).Tag = 0
        txtMaxAttesa(1).Tag = 1
        txtMaxAttesa(2).Tag = 2
        txtMaxAttesa(3).Tag = 3

        txtMaxElementi(0) = _txtMaxElementi_0
        txtMaxElementi(1) = _txtMaxElementi_1
        txtMaxElementi(2) = _txtMaxElementi_2
        txtMaxElementi(3) = _txtMaxElementi_3
        txtMaxElementi(0).Tag = 0
        txtMaxElementi(1).Tag = 1
        txtMaxElementi(2).Tag = 2
        txtMaxElementi(3).Tag = 3

        txtSigmaAttesa(0) = _txtSigmaAttesa_0
        txtSigmaAttesa(1) = _txtSigmaAttesa_1
        txtSigmaAttesa(2) = _txtSigmaAttesa_2
        txtSigmaAttesa(3) = _txtSigmaAttesa_3
        txtSigmaAttesa(0).Tag = 0
        txtSigmaAttesa(1).Tag = 1
        txtSigmaAttesa(2).Tag = 2
        txtSigmaAttesa(3).Tag = 3
        txtNelem(0) = _txtNelem_0
        txtNelem(1) = _txtNelem_1
        txtNelem(2) = _txtNelem_2
        txtNelem(3) = _txtNelem_3
        txtNelem(0).Tag = 0
        txtNelem(1).Tag = 1
        txtNelem(2).Tag = 2
        txtNelem(3).Tag = 3
        txtSoglia(0) = _txtSoglia_0
        txtSoglia(1) = _txtSoglia_1
        txtSoglia(2) = _txtSoglia_2
        txtSoglia(3) = _txtSoglia_3
        txtSoglia(0).Tag = 0
        txtSoglia(1).Tag = 1
        txtSoglia(2).Tag = 2
        txtSoglia(3).Tag = 3

        ' Seeds the Visual Basic Rnd generator from the system timer, so Rnd gives a different
        ' sequence on each run.
        Randomize()

        ' The form must be shown here because Load does not return until the window is closed, so
        ' Windows Forms would not show it on its own. Hide first: under Mono a Show inside Load
        ' alone leaves it unmapped.
        Me.Hide()
        Me.Show()

        ' Lets the window paint before the I/O form opens.
        Application.DoEvents()

        'Inizializza alcune variabili per DIO
        'Imposta il numero schede dig (0 per nessuna)
        frmDigitalIO.Show()
        frmDigitalIO.StartI_O()

        'Ciclo Infinito: continua a leggere ingressi in modalità output
        'in input, effettua il loop sui sensori per salvarne lo stato
        'Gestirà gli allarmi, in particolare ferma la coda.
        ' The loop ends when the window is closed, so Load returns and the program can end.
        Do While Not IsDisposed
            ' Load never returns while the window is open, so this call keeps this form and every
            ' other open window responsive. Without it the loop would freeze the interface.
            Application.DoEvents()
            If simula Then
                frmDigitalIO.ReadAllInputs()
                'Ciclo infinito attivo in I/O

                'Controlla errori sul rispetto della consegna
                If frmDigitalIO.StatoCanali(LuceVerdeSud).Stato And (frmDigitalIO.StatoCanali(LuceVerdeEst).Stato Or frmDigitalIO.StatoCanali(FrecciaVerdeEst).Stato Or frmDigitalIO.StatoCanali(LuceVerdeOvest).Stato) Then
                    Errore("ERRORE: il semaforo a Sud può essere verde solo se tutti gli altri non sono verdi.")
                End If
                If frmDigitalIO.StatoCanali(LuceVerdeOvest).Stato And (frmDigitalIO.StatoCanali(LuceVerdeSud).Stato Or frmDigitalIO.StatoCanali(FrecciaVerdeEst).Stato) Then
                    Errore("ERRORE: il semaforo ad Ovest può essere verde solo se Sud e ""freccia"" non sono verdi.")
                End If
                If frmDigitalIO.StatoCanali(LuceVerdeEst).Stato And frmDigitalIO.StatoCanali(LuceVerdeSud).Stato Then
                    Errore("ERRORE: il semaforo a Est può essere verde solo se il semaforo a Sud non è verde.")
                End If
                If frmDigitalIO.StatoCanali(FrecciaVerdeEst).Stato And (frmDigitalIO.StatoCanali(LuceVerdeSud).Stato Or frmDigitalIO.StatoCanali(LuceVerdeOvest).Stato) Then
                    Errore("ERRORE: la freccia può essere verde se i semafori Ovest e Sud non sono verdi.")
                End If

                'Controllo segnale per LuceVerdeEst
                If frmDigitalIO.StatoCanali(LuceVerdeEst).Stato <> booLuceVerdeEst Then
                    booLuceVerdeEst = frmDigitalIO.StatoCanali(LuceVerdeEst).Stato
                    If frmDigitalIO.StatoCanali(LuceVerdeEst).Stato Then
                        OutEstDritto.StartTimer()
                    Else
                        OutEstDritto.StopTimer()
                    End If
                End If
                If frmDigitalIO.StatoCanali(FrecciaVerdeEst).Stato <> booLuceFrecciaVerdeEst Then
                    booLuceFrecciaVerdeEst = frmDigitalIO.StatoCanali(FrecciaVerdeEst).Stato
                    If frmDigitalIO.StatoCanali(FrecciaVerdeEst).Stato Then
                        OutEstSinistra.StartTimer()
                    Else
                        OutEstSinistra.StopTimer()
                    End If
                End If
                If frmDigitalIO.StatoCanali(LuceVerdeOvest).Stato <> booLuceVerdeOvest Then
                    booLuceVerdeOvest = frmDigitalIO.StatoCanali(LuceVerdeOvest).Stato
                    If frmDigitalIO.StatoCanali(LuceVerdeOvest).Stato Then
                        OutOvest.StartTimer()
                    Else
                        OutOvest.StopTimer()
                    End If
                End If
                Application.DoEvents()
                If frmDigitalIO.StatoCanali(LuceVerdeSud).Stato <> booLuceVerdeSud Then
                    booLuceVerdeSud = frmDigitalIO.StatoCanali(LuceVerdeSud).Stato
                    If frmDigitalIO.StatoCanali(LuceVerdeSud).Stato Then
                        OutSud.StartTimer()
                    Else
                        OutSud.StopTimer()
                    End If
                End If

                'Aggiornamento sensori
                Dim i As Integer
                ' Presence sensor i - 1 is on when Code item i holds at least one car. Example:
                ' CodaOvest, item 3, holding 2 cars sets channel 2 to True. This runs after
                ' ReadAllInputs and before WriteAllOutputs on each pass.
                For i = 1 To Code.Count
                    If Code.Item(i).nElementi = 0 Then
                        frmDigitalIO.StatoCanali(PrimoSensorePresenza + i - 1).Stato = False
                    Else
                        frmDigitalIO.StatoCanali(PrimoSensorePresenza + i - 1).Stato = True
                    End If
                Next


                ' Redrawing is skipped while the window is minimized, but the I/O form's own
                ' graphics are still updated below.
                If Me.WindowState <> FormWindowState.Minimized Then
                    SistemaGrafica()
                    Application.DoEvents()

                End If

                frmDigitalIO.UpdateGraphics()

                frmDigitalIO.WriteAllOutputs() 'Scrive bobine e comandi (anche quelli di velocità)
                Application.DoEvents()
            End If

        Loop

    End Sub
    ''' <summary>
    ''' End stops the process at once without running the usual form closing. Closing the window
    ''' ends the loop in Load instead.
    ''' </summary>
    Public Sub EndTutto()

        End

    End Sub

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        EndTutto()
    End Sub

    Private Sub optIOsemafori_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' eventSender is Object, so Checked is resolved at run time. Only the option that becomes
        ' checked changes booSimulaSemafori, so the unchecking event of the other option has no
        ' effect.
        If eventSender.Checked Then
            booSimulaSemafori = False
        End If
    End Sub

    Private Sub optSimulazioneSemafori_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If eventSender.Checked Then
            booSimulaSemafori = True
        End If
    End Sub
    ''' <summary>
    ''' Exercises clsCoda on CodaEstDritto: it adds eight new cars, removes five, then adds Auto(0)
    ''' to Auto(6) again. After each step it prints the car's Colore with the queue length.
    ''' CodaEstDritto must already have been created by comincia.
    ''' </summary>
    Private Sub SubDiTest()
        Dim Auto(10) As clsAuto
        Dim Elmnt As intfElementoCoda
        Dim Aut As clsAuto
        Dim Ind As Integer
        Dim Obj As clsCoda = CodaEstDritto

        For Ind = 0 To 7
            Auto(Ind) = New clsAuto
            Obj.Aggiungi(Auto(Ind))
            Debug.WriteLine(Auto(Ind).Colore & Obj.Lunghezza)
        Next
        Debug.WriteLine("")
        For Ind = 0 To 4
            Obj.Togli(Elmnt)
            Aut = Elmnt
            Debug.WriteLine(Aut.Colore & Obj.Lunghezza)
        Next
        Elmnt = Nothing
        Aut = Nothing
        Debug.WriteLine("")
        For Ind = 0 To 6
            Obj.Aggiungi(Auto(Ind))
            Debug.WriteLine(Auto(Ind).Colore & Obj.Lunghezza)
        Next
        Debug.WriteLine("")
        Obj = Nothing
    End Sub
    ''' <summary>
    ''' Shows Messaggio with Abort, Retry and Ignore, and the call is modal, so the loop in Load
    ''' waits for the answer. Abort ends the process through EndTutto. Retry just returns, so the
    ''' check runs again on the next pass. Ignore sets IgnoraErrori, so this message and every later
    ''' one are skipped until Reset.
    ''' </summary>
    Public Sub Errore(ByRef Messaggio As String)
        If IgnoraErrori Then Exit Sub
        Select Case MsgBox(Messaggio, MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Critical, "Errore")
            Case MsgBoxResult.Abort
                EndTutto()
            Case MsgBoxResult.Retry
            Case MsgBoxResult.Ignore
                IgnoraErrori = True
        End Select
    End Sub

    ''' <summary>
    ''' Gives each lamp the image of its own colour from picLuci when its channel is on, and the
    ''' unlit image otherwise. It reads only StatoCanali, so it shows the state from the current
    ''' pass of the loop in Load.
    ''' </summary>
    Public Sub SistemaGrafica()
        Dim i As Integer

        'Spegne le luci inverso rispetto al semaforo
        If frmDigitalIO.StatoCanali(LuceRossaEst).Stato Then
            imgRossoEst.Image = picLuci(3).Image
        Else
            imgRossoEst.Image = picLuci(0).Image
        End If

        If frmDigitalIO.StatoCanali(LuceVerdeEst).Stato Then
            imgVerdeEst.Image = picLuci(1).Image
        Else
            imgVerdeEst.Image = picLuci(0).Image
        End If

        If frmDigitalIO.StatoCanali(LuceGiallaEst).Stato Then
            imgGialloEst.Image = picLuci(2).Image
        Else
            imgGialloEst.Image = picLuci(0).Image
        End If

        If frmDigitalIO.StatoCanali(LuceRossaOvest).Stato Then
            imgRossoOvest.Image = picLuci(3).Image
        Else
            imgRossoOvest.Image = picLuci(0).Image
        End If

        If frmDigitalIO.StatoCanali(LuceVerdeOvest).Stato Then
            imgVerdeOvest.Image = picLuci(1).Image
        Else
            imgVerdeOvest.Image = picLuci(0).Image
        End If

        If frmDigitalIO.StatoCanali(LuceGiallaOvest).Stato Then
            imgGialloOvest.Image = picLuci(2).Image
        Else
            imgGialloOvest.Image = picLuci(0).Image
        End If

        If frmDigitalIO.StatoCanali(LuceRossaEst).Stato Then
            imgRossoEst.Image = picLuci(3).Image
        Else
            imgRossoEst.Image = picLuci(0).Image
        End If

        If frmDigitalIO.StatoCanali(LuceVerdeEst).Stato Then
            imgVerdeEst.Image = picLuci(1).Image
        Else
            imgVerdeEst.Image = picLuci(0).Image
        End If

        If frmDigitalIO.StatoCanali(LuceGiallaEst).Stato Then
            imgGialloEst.Image = picLuci(2).Image
        Else
            imgGialloEst.Image = picLuci(0).Image
        End If

        If frmDigitalIO.StatoCanali(LuceRossaSud).Stato Then
            imgRossoSud.Image = picLuci(3).Image
        Else
            imgRossoSud.Image = picLuci(0).Image
        End If

        If frmDigitalIO.StatoCanali(LuceVerdeSud).Stato Then
            imgVerdeSud.Image = picLuci(1).Image
        Else
            imgVerdeSud.Image = picLuci(0).Image
        End If

        If frmDigitalIO.StatoCanali(LuceGiallaSud).Stato Then
            imgGialloSud.Image = picLuci(2).Image
        Else
            imgGialloSud.Image = picLuci(0).Image
        End If


        If frmDigitalIO.StatoCanali(FrecciaVerdeEst).Stato Then
            imgFrecciaVerdeEst.Image = picLuci(1).Image
        Else
            imgFrecciaVerdeEst.Image = picLuci(0).Image
        End If
        If frmDigitalIO.StatoCanali(FrecciaGiallaEst).Stato Then
            imgFrecciaGiallaEst.Image = picLuci(2).Image
        Else
            imgFrecciaGiallaEst.Image = picLuci(0).Image
        End If
        If frmDigitalIO.StatoCanali(FrecciaRossaEst).Stato Then
            imgFrecciaRossaEst.Image = picLuci(3).Image
        Else
            imgFrecciaRossaEst.Image = picLuci(0).Image
        End If

        ' Fills one row of statistics per queue, row i - 1 for Code item i. The numbers are turned
        ' into text by the assignment.
        For i = 1 To Code.Count
            txtNelem(i - 1).Text = Code.Item(i).nElementi
            txtMaxAttesa(i - 1).Text = Code.Item(i).MaxAttesa
            txtSigmaAttesa(i - 1).Text = Code.Item(i).SigmaAttesa
            txtAttesaMedia(i - 1).Text = Code.Item(i).AttesaMedia
        Next
    End Sub
    Private Sub CodaEstDritto_CodaPiena() Handles CodaEstDritto.CodaPiena
        ' Only these events drive the full sensors, not the loop in Load. A channel therefore
        ' stays True until its queue raises CodaNonPiena.
        Debug.WriteLine("CodaEstDritto è piena")
        frmDigitalIO.StatoCanali(SensPienoEstDritto).Stato = True
    End Sub
    Private Sub CodaEstSinistra_CodaPiena() Handles CodaEstSinistra.CodaPiena
        Debug.WriteLine("CodaEstSinistra è piena")
        frmDigitalIO.StatoCanali(SensPienoEstSinistra).Stato = True
    End Sub
    Private Sub CodaOvest_CodaPiena() Handles CodaOvest.CodaPiena
        Debug.WriteLine("CodaOvest è piena")
        frmDigitalIO.StatoCanali(SensPienoOvest).Stato = True
    End Sub
    Private Sub CodaSud_CodaPiena() Handles CodaSud.CodaPiena
        Debug.WriteLine("CodaSud è piena")
        frmDigitalIO.StatoCanali(SensPienoSud).Stato = True
    End Sub

    ''' <summary>
    ''' Clears the channel that the matching CodaPiena handler set.
    ''' </summary>
    Private Sub CodaEstDritto_CodaNonPiena() Handles CodaEstDritto.CodaNonPiena
        Debug.WriteLine("CodaEstDritto NON è piena")
        frmDigitalIO.StatoCanali(SensPienoEstDritto).Stato = False
    End Sub
    Private Sub CodaEstSinistra_CodaNonPiena() Handles CodaEstSinistra.CodaNonPiena
        Debug.WriteLine("CodaEstSinistra NON è piena")
        frmDigitalIO.StatoCanali(SensPienoEstSinistra).Stato = False
    End Sub
    Private Sub CodaOvest_CodaNonPiena() Handles CodaOvest.CodaNonPiena
        Debug.WriteLine("CodaOvest NON è piena")
        frmDigitalIO.StatoCanali(SensPienoOvest).Stato = False
    End Sub
    Private Sub CodaSud_CodaNonPiena() Handles CodaSud.CodaNonPiena
        Debug.WriteLine("CodaSud NON è piena")
        frmDigitalIO.StatoCanali(SensPienoSud).Stato = False
    End Sub

    ''' <summary>
    ''' Each wrapper fixes the queue index for Coda_IngressoElemento: 0 for EstDritto, 1 for
    ''' EstSinistra, 2 for Ovest and 3 for Sud.
    ''' </summary>
    Private Sub CodaEstDritto_IngressoElemento()
        Coda_IngressoElemento(0)
    End Sub
    Private Sub CodaEstSinistra_IngressoElemento()
        Coda_IngressoElemento(1)
    End Sub
    Private Sub CodaOvest_IngressoElemento()
        Coda_IngressoElemento(2)
    End Sub
    Private Sub CodaSud_IngressoElemento()
        Coda_IngressoElemento(3)
    End Sub
    ''' <summary>
    ''' Index is 0-based while Code is 1-based, so Index 0 adds to CodaEstDritto. Every call creates
    ''' a new clsAuto, and NuovaAuto only keeps the last one.
    ''' </summary>
    Private Sub Coda_IngressoElemento(ByRef Index As Integer)
        NuovaAuto = New clsAuto
        Code.Item(Index + 1).Aggiungi(NuovaAuto)
    End Sub

    Private Sub DistribuzioneIn_Trigger(ByVal sender As Object, ByVal e As EventArgs) Handles InSud.Trigger, InOvest.Trigger, InEstDritto.Trigger, InEstSinistra.Trigger
        ' sender is the distribution form whose timer fired, and its Tag, set in comincia, picks
        ' the queue. Example: InOvest has Tag 2, so the car goes to Code item 3, CodaOvest, and
        ' the timer restarted below is DistribuzioniIn item 3, InOvest itself.
        Dim frmDist As Form = sender
        Dim Index As Integer = frmDist.Tag
        'A seguito dell'evento Trigger vuol dire che un nuovo 
        'elemento deve entrare in coda. Lo aggiungo.
        Coda_IngressoElemento(Index)

        'Lancio il timer
        DistribuzioniIn.Item(Index + 1).StartTimer()
    End Sub

    Private Sub DistribuzioneOut_Trigger(ByVal sender As Object, ByVal e As EventArgs) Handles OutSud.Trigger, OutOvest.Trigger, OutEstSinistra.Trigger, OutEstDritto.Trigger
        Dim Elem As intfElementoCoda
        Dim frmDist As Form = sender
        ' This is the same Tag lookup as on the arrival side. Example: OutSud has Tag 3, so it
        ' removes a car from Code item 4, CodaSud.
        Dim Index As Integer = frmDist.Tag
        'A seguito dell'evento Trigger vuol dire che un nuovo 
        'elemento deve uscire dalla coda. Lo tolgo dalla coda.
        Code.Item(Index + 1).Togli(Elem)

        'Lancio il timer
        DistribuzioniOut.Item(Index + 1).StartTimer()
        Elem = Nothing
    End Sub

    Private Sub txtMaxElementi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles _txtMaxElementi_3.Click, _txtMaxElementi_2.Click, _txtMaxElementi_1.Click
        Dim Index As Integer
        Dim ActiveTextBox As TextBox

        ActiveTextBox = sender
        Index = Convert.ToInt32(ActiveTextBox.Tag)

    End Sub

    Private Sub txtNelem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles _txtNelem_0.DoubleClick, _txtNelem_2.DoubleClick, _txtNelem_3.DoubleClick, _txtNelem_1.DoubleClick, _txtNelem_1.Click, _txtNelem_0.Click, _txtNelem_3.Click, _txtNelem_2.Click
        Dim Index As Integer
        Dim ActiveTextBox As TextBox

        ActiveTextBox = sender
        ' A single or double click on a queue-length box opens both distribution forms of that
        ' row.
        Index = Convert.ToInt32(ActiveTextBox.Tag)

        ' Before the first Start or Reset both collections are empty. Tag 3 needs at least four
        ' forms in each, hence Count > Index.
        If DistribuzioniIn.Count > Index AndAlso DistribuzioniOut.Count > Index Then
            DistribuzioniIn.Item(Index + 1).Show()
            DistribuzioniIn.Item(Index + 1).BringToFront()
            DistribuzioniOut.Item(Index + 1).Show()
            DistribuzioniOut.Item(Index + 1).BringToFront()
        End If
    End Sub

    Private Sub txtSoglia_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _txtSoglia_3.TextChanged, _txtSoglia_0.TextChanged, _txtSoglia_1.TextChanged, _txtSoglia_2.TextChanged
        Dim Index As Integer
        Dim ActiveTextBox As TextBox
        ActiveTextBox = sender
        ' Writes the threshold back to the queue of the same row. comincia's own writes to these
        ' boxes also pass through here after Code is filled, so each queue gets its Soglia back as
        ' Val of its text.
        Index = Convert.ToInt32(ActiveTextBox.Tag)
        ' Val never throws: text that is not a number gives 0, and "12x" gives 12. Before the first
        ' Start or Reset there is no queue yet, and comincia writes every box anyway.
        If Code.Count > Index Then Code.Item(Index + 1).Soglia = Val(txtSoglia(Index).Text)
    End Sub

    Private Sub btnStart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnStart.Click
        ' Start runs only once, because the button is disabled afterwards. From then on Reset
        ' rebuilds the simulation while simula stays True.
        If btnStart.Text = "Start" Then
            comincia()

            frmDigitalIO.StartI_O()
            simula = True
            btnStart.Enabled = False
        Else
        End If


    End Sub
    ''' <summary>
    ''' Rebuilds the whole simulation. Old queues are emptied, old forms disposed and all three
    ''' collections cleared before the new objects are added, so the 1-based indexes again begin at
    ''' CodaEstDritto.
    ''' </summary>
    Private Sub comincia()
        Dim i As Integer
        Dim Dist As frmEventDistribution
        Dim obj As clsCoda

        For Each obj In Code
            obj.Clear()
        Next
        Code.Clear()

        For Each Dist In DistribuzioniIn
            Dist.Dispose()

        Next
        DistribuzioniIn.Clear()

        For Each Dist In DistribuzioniOut
            Dist.Dispose()
        Next
        DistribuzioniOut.Clear()

        CodaEstDritto = New clsCoda
        ' The max-elements boxes show 30, the same number passed to Create as its second argument.
        ' Sud's box is written further down.
        CodaEstDritto.Create("CodaEstDritto", 30, 50)
        txtMaxElementi(0).Text = 30

        CodaEstSinistra = New clsCoda
        CodaEstSinistra.Create("CodaEstSinistra", 30, 20)
        txtMaxElementi(1).Text = 30

        CodaOvest = New clsCoda
        CodaOvest.Create("CodaOvest", 30, 50)
        txtMaxElementi(2).Text = 30

        CodaSud = New clsCoda
        CodaSud.Create("CodaSud", 30, 30)

        ' Each queue is keyed by its own Name, and this add order sets the index that every
        ' handler relies on.
        Code.Add(CodaEstDritto, CodaEstDritto.Name)
        Code.Add(CodaEstSinistra, CodaEstSinistra.Name)
        Code.Add(CodaOvest, CodaOvest.Name)
        Code.Add(CodaSud, CodaSud.Name)

        ' Writing these boxes raises txtSoglia_TextChanged, which now finds Code filled and writes
        ' Val of the text back into the same queue.
        For i = 1 To Code.Count
            txtSoglia(i - 1).Text = Code.Item(i).Soglia
        Next

        ' Arrival forms use an Esponenziale distribution with one parameter, and departure forms a
        ' Gaussiana with two. The numbers are passed to frmEventDistribution as they stand.
        InEstDritto = New frmEventDistribution("InEstDritto", "Esponenziale", 3)
        InEstSinistra = New frmEventDistribution("InEstSinistra", "Esponenziale", 9)
        InOvest = New frmEventDistribution("InOvest", "Esponenziale", 4)
        InSud = New frmEventDistribution("InSud", "Esponenziale", 8)

        DistribuzioniIn.Add(InEstDritto)
        ' Each form is shown, placed and hidden, so it exists but stays out of view until a label
        ' or box click makes it visible. Arrival forms sit in a row just below this form, each one
        ' form-width right of the last. Example: with this form at (100, 50), 400 high, and
        ' distribution forms 200 wide, the arrival forms land at x 100, 300, 500 and 700, all at y
        ' 450.
        InEstDritto.Tag = 0
        InEstDritto.Show()
        InEstDritto.Location = New System.Drawing.Point(Location.X, Location.Y + Size.Height)
        InEstDritto.Hide()

        DistribuzioniIn.Add(InEstSinistra)
        InEstSinistra.Tag = 1
        InEstSinistra.Show()
        InEstSinistra.Location = New System.Drawing.Point(InEstDritto.Location.X + InEstSinistra.Size.Width, Location.Y + Size.Height)
        InEstSinistra.Hide()

        DistribuzioniIn.Add(InOvest)
        InOvest.Tag = 2
        InOvest.Show()
        InOvest.Location = New System.Drawing.Point(InEstSinistra.Location.X + InEstSinistra.Size.Width, Location.Y + Size.Height)
        InOvest.Hide()

        DistribuzioniIn.Add(InSud)
        InSud.Tag = 3
        InSud.Show()
        InSud.Location = New System.Drawing.Point(InOvest.Location.X + InEstSinistra.Size.Width, Location.Y + Size.Height)
        InSud.Hide()

        OutEstDritto = New frmEventDistribution("OutEstDritto", "Gaussiana", 0.5, 0.5)
        OutEstSinistra = New frmEventDistribution("OutEstSinistra", "Gaussiana", 2, 1)
        OutOvest = New frmEventDistribution("OutOvest", "Gaussiana", 1, 0.5)
        OutSud = New frmEventDistribution("OutSud", "Gaussiana", 2, 1)


        DistribuzioniOut.Add(OutEstDritto)
        ' Departure forms take the next row down, one arrival-form height lower, with the same
        ' spacing.
        OutEstDritto.Tag = 0
        OutEstDritto.Show()
        OutEstDritto.Location = New System.Drawing.Point(Location.X, Location.Y + Size.Height + InEstDritto.Size.Height)
        OutEstDritto.Hide()

        DistribuzioniOut.Add(OutEstSinistra)
        OutEstSinistra.Tag = 1
        OutEstSinistra.Show()
        OutEstSinistra.Location = New System.Drawing.Point(OutEstDritto.Location.X + OutEstDritto.Size.Width, Location.Y + Size.Height + InEstDritto.Size.Height)
        OutEstSinistra.Hide()

        DistribuzioniOut.Add(OutOvest)
        OutOvest.Tag = 2
        OutOvest.Show()
        OutOvest.Location = New System.Drawing.Point(OutEstSinistra.Location.X + OutEstDritto.Size.Width, Location.Y + Size.Height + InEstDritto.Size.Height)
        OutOvest.Hide()

        DistribuzioniOut.Add(OutSud)
        OutSud.Tag = 3
        OutSud.Show()
        OutSud.Location = New System.Drawing.Point(OutOvest.Location.X + OutEstDritto.Size.Width, Location.Y + Size.Height + InEstDritto.Size.Height)
        OutSud.Hide()

        ' Val never throws: an empty or non-numeric box gives 0, and a count of 0 skips the loop.
        For i = 1 To Val(txtNInizInEstDritto.Text)
            Coda_IngressoElemento(0)
        Next
        For i = 1 To Val(txtNInizInEstSinistra.Text)
            Coda_IngressoElemento(1)
        Next
        For i = 1 To Val(txtNInizInOvest.Text)
            Coda_IngressoElemento(2)
        Next
        txtMaxElementi(3).Text = 30
        For i = 1 To Val(txtNInizInSud.Text)
            Coda_IngressoElemento(3)
        Next

        ' Only the arrival timers start here. Each departure timer waits until the main loop sees
        ' its green lamp on.
        For Each Dist In DistribuzioniIn
            Dist.StartTimer()
        Next

    End Sub


    ''' <summary>
    ''' Clicking the max or mean wait box of row 0 also opens the InEstDritto form. Before the first
    ''' Start or Reset the forms do not exist yet, and a click does nothing.
    ''' </summary>
    Private Sub lblInEstDritto_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblInEstDritto.Click, _txtMaxAttesa_0.Click, _txtAttesaMedia_0.Click
        If InEstDritto IsNot Nothing Then InEstDritto.Visible = True
    End Sub

    Private Sub lblInEstSinistra_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblInEstSinistra.Click
        ' Works like lblInEstDritto_Click for the left-turn arrival form, but only the label is
        ' wired to it.
        If InEstSinistra IsNot Nothing Then InEstSinistra.Visible = True
    End Sub

    Private Sub lblInOvest_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblInOvest.Click
        If InOvest IsNot Nothing Then InOvest.Visible = True
    End Sub

    Private Sub lblInSud_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblInSud.Click
        If InSud IsNot Nothing Then InSud.Visible = True
    End Sub
End Class

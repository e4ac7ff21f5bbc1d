Imports Semafori

''' <summary>
''' The test class drives clsCoda directly, with no form, through Aggiungi, Togli, Clear and the
''' Soglia setter, and checks counts, lengths, order, wait statistics and the CodaPiena and
''' CodaNonPiena events.
''' </summary>
Public Class ProvaCoda
    ''' <summary>
    ''' Each test builds its own queue through Create, so no count, statistic or handler carries
    ''' over from one test to the next.
    ''' </summary>
    Private Shared Function NuovaCoda(ByVal nMax As Short, ByVal soglia As Single) As clsCoda
        Dim coda As New clsCoda
        coda.Create("Coda", nMax, soglia)
        Return coda
    End Function

    <Fact>
    Public Sub Togli_RestituisceLeAutoInOrdineConLeStatisticheDelleAttese()
        ' Capacity 30 and threshold 1000 are far above three cars, so nothing is refused or
        ' signalled and only the order and the wait statistics are under test.
        Dim coda As clsCoda = NuovaCoda(30, 1000)
        Dim auto() As intfElementoCoda = {New clsAuto, New clsAuto, New clsAuto}
        Dim uscita As intfElementoCoda = Nothing
        For Each a As intfElementoCoda In auto
            coda.Aggiungi(a)
            ' The 150 ms gaps make the three InputTime values clearly different, so the variance
            ' of the waits is well above zero, as the last assertion requires with 0.01.
            Threading.Thread.Sleep(150)
        Next
        Assert.Equal(3, coda.nElementi)
        ' prima and dopo bracket every Togli call, so each car's exit time lies in that window;
        ' the bounds below are built from it.
        Dim prima As Double = DateAndTime.Timer
        For Each a As intfElementoCoda In auto
            ' Togli hands the car back through its ByRef argument, and the cars must come out in
            ' the order they went in.
            coda.Togli(uscita)
            Assert.Same(a, uscita)
        Next
        Dim dopo As Double = DateAndTime.Timer
        Assert.Equal(0, coda.nElementi)
        Assert.Equal(0, coda.Lunghezza, 3)

        ' Taken out together, the waits differ by the gaps between the arrivals.
        Dim ingressi() As Double = auto.Select(Function(a) a.InputTime).ToArray()
        Dim media As Double = ingressi.Average()
        Dim varianza As Double = ingressi.Select(Function(t) (t - media) ^ 2).Average()
        Dim delta As Double = dopo - prima
        ' The longest wait is the first car's: an exit time within [prima, dopo] minus
        ' ingressi(0).
        Assert.InRange(coda.MaxAttesa, prima - ingressi(0), dopo - ingressi(0))
        Assert.InRange(coda.AttesaMedia, prima - media, dopo - media)
        ' The exits differ from each other by at most delta, so the variance of the waits can
        ' stray from the variance of the arrivals by at most 2·delta·(ingressi(2) − ingressi(0)) +
        ' delta²; the 0.000001 absorbs rounding. SigmaAttesa is compared with that variance, not
        ' with its square root.
        Dim tolleranza As Double = 2 * delta * (ingressi(2) - ingressi(0)) + delta ^ 2 + 0.000001
        Assert.InRange(coda.SigmaAttesa, varianza - tolleranza, varianza + tolleranza)
        Assert.True(varianza > 0.01)
    End Sub

    <Fact>
    Public Sub Coda_PienaScartaLAutoEVuotaNonTogliNulla()
        ' With capacity 2 the third Aggiungi must be refused, leaving two cars whose lengths add
        ' up to the queue's Lunghezza.
        Dim coda As clsCoda = NuovaCoda(2, 1000)
        Dim auto() As intfElementoCoda = {New clsAuto, New clsAuto, New clsAuto}
        Dim uscita As intfElementoCoda = Nothing
        For Each a As intfElementoCoda In auto
            coda.Aggiungi(a)
        Next
        Assert.Equal(2, coda.nElementi)
        Assert.Equal(auto(0).Lunghezza + auto(1).Lunghezza, coda.Lunghezza, 3)
        ' The second Togli empties the queue and hands back auto(1), the last car accepted.
        coda.Togli(uscita)
        coda.Togli(uscita)
        Assert.Same(auto(1), uscita)
        ' Togli on an empty queue leaves uscita as it was, so it still holds auto(1).
        coda.Togli(uscita)
        Assert.Same(auto(1), uscita)
        Assert.Equal(0, coda.nElementi)
    End Sub

    <Fact>
    Public Sub Clear_SvuotaLaCodaPienaCheSiPuoRiusare()
        ' Threshold 4 and a second element of length 5 put the queue over its threshold, so Clear
        ' must report the drop with exactly one CodaNonPiena.
        Dim coda As clsCoda = NuovaCoda(30, 4)
        Dim eventi As New List(Of String)
        Dim altro As intfElementoCoda = New ElementoCoda With {.Lunghezza = 5}
        Dim a As intfElementoCoda = New clsAuto
        Dim uscita As intfElementoCoda = Nothing
        AddHandler coda.CodaNonPiena, Sub() eventi.Add("non piena")
        coda.Aggiungi(New clsAuto)
        coda.Aggiungi(altro)
        coda.Clear()
        Assert.Equal({"non piena"}, eventi)
        Assert.Equal(0, coda.nElementi)
        Assert.Equal(0, coda.Lunghezza)
        ' After Clear the empty queue gives Nothing, and it still takes and gives back a new car.
        coda.Togli(uscita)
        Assert.Null(uscita)
        coda.Aggiungi(a)
        coda.Togli(uscita)
        Assert.Same(a, uscita)
    End Sub

    <Fact>
    Public Sub Soglia_SegnalaSoloICambiDiStato()
        Dim coda As clsCoda = NuovaCoda(30, 1000)
        Dim eventi As New List(Of String)
        Dim a As intfElementoCoda = New clsAuto
        AddHandler coda.CodaPiena, Sub() eventi.Add("piena")
        AddHandler coda.CodaNonPiena, Sub() eventi.Add("non piena")
        coda.Aggiungi(a)
        ' Setting the threshold to the single car's length raises CodaPiena, so a length equal to
        ' the threshold already counts as full; lowering it to 1 and adding a car keep it full and
        ' raise nothing.
        coda.Soglia = a.Lunghezza
        coda.Soglia = 1
        coda.Aggiungi(New clsAuto)
        ' With two cars the length is 2·L, below 2·L + 6, so only this change raises CodaNonPiena;
        ' going up to 1000 raises nothing more.
        coda.Soglia = a.Lunghezza * 2 + 6
        coda.Soglia = 1000
        Assert.Equal({"piena", "non piena"}, eventi)
    End Sub
End Class

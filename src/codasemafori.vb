' Cars with a random colour and length pass through a bounded circular queue that keeps their
' total length against a threshold and collects wait-time statistics. Both element classes
' implement intfElementoCoda, so clsCoda calls Entra when it stores an element and reads InputTime
' when it removes one to measure the wait. Create must run before Aggiungi or Togli, because it
' sizes the array and sets the capacity and threshold. Raising CodaPiena or CodaNonPiena also
' flips the Piena flag, so each event fires only once for each crossing of the threshold.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class clsAuto
	Implements intfElementoCoda
	
	Private keyInt As Integer
	Public Colore As Integer
	'Lunghezza in metri
	Private Lunghezza As Single
	'tempo di ingresso nella coda
	Private TempoDiIngresso As Double
	
	Private Sub Class_Initialize()
		
		' Rnd is in [0, 1) and the Single result is rounded into the Integer, so Colore ranges
		' from 0 to 4095. The length is in [3, 6) metres.
		Colore = 4095 * Rnd
		Lunghezza = 3 * Rnd + 3
        ' Each new car takes the next value of the counter nElementiGenerati as its key, so the
        ' first car gets key 1.
        nElementiGenerati = nElementiGenerati + 1
		keyInt = nElementiGenerati
	End Sub
	
	Public Sub New()
		MyBase.New()
		Class_Initialize()
	End Sub
	
	Private Function intfElementoCoda_Abbandona() As clsCoda Implements intfElementoCoda.Abbandona
		
	End Function
	
	Private Function intfElementoCoda_Entra() As clsCoda Implements intfElementoCoda.Entra
		' Records the entry time as seconds since midnight. Togli subtracts this from the current
		' Timer to get the wait.
		TempoDiIngresso = DateAndTime.Timer
	End Function
	
	Private Function intfElementoCoda_Esci() As clsCoda Implements intfElementoCoda.Esci
		
	End Function
	
	Private Property intfElementoCoda_Lunghezza() As Single Implements intfElementoCoda.Lunghezza
		Get
			intfElementoCoda_Lunghezza = Lunghezza
		End Get
		Set(ByVal Value As Single)
			Lunghezza = Value
		End Set
	End Property
	
	Private ReadOnly Property intfElementoCoda_key() As Integer Implements intfElementoCoda.key
		Get
			intfElementoCoda_key = keyInt
		End Get
	End Property
	
	Private ReadOnly Property intfElementoCoda_InputTime() As Double Implements intfElementoCoda.InputTime
		Get
			intfElementoCoda_InputTime = TempoDiIngresso
		End Get
	End Property
	
	Public Sub Delete()
		Finalize()
	End Sub
End Class
Friend Class clsCoda
	Public Event CodaPiena()
	'Nuovo evento
	Public Event CodaNonPiena()
	
	Public nMaxElemCoda As Short
	Private SogliaCoda As Single
	Private LunghezzaAttuale As Single
	
	
	Public nElementiCoda As Integer
	Private AttesaMediaCoda As Double 'Attesa media dei componenti
	Private SigmaAttesaCoda As Double 'Sigma quadro dei tempi di attesa
	Private MaxAttesaCoda As Double
	
	''' <summary>
	''' Primo is the slot just before the oldest element and Ultimo is the newest element's slot, so
	''' one slot always stays empty. With nMax = 3 there are slots 0..3 and the fourth add wraps
	''' onto Primo, so 3 elements fit.
	''' </summary>
	Private Coda() As intfElementoCoda
	Private Primo As Integer 'primo elemento in coda
	Private Ultimo As Integer 'ultimo elemento in coda
	Private Piena As Boolean
	
	Private mvarName As String
	
	Public ReadOnly Property Name() As String
		Get
			Name = mvarName
		End Get
	End Property
	
	Public Property Soglia() As Single
		Get
			Soglia = SogliaCoda
		End Get
		Set(ByVal Value As Single)
			SogliaCoda = Value
			'Qui aggiungo delle cose
			If (Not (Piena)) And (LunghezzaAttuale > SogliaCoda) Then
				RaiseEvent CodaPiena()
				Piena = True
			ElseIf (Piena) And (LunghezzaAttuale < SogliaCoda) Then 
				RaiseEvent CodaNonPiena()
				Piena = False
			End If
		End Set
	End Property
	
	Public ReadOnly Property Lunghezza() As Single
		Get
			Lunghezza = LunghezzaAttuale
		End Get
	End Property
	
	Public ReadOnly Property nElementi() As Integer
		
		Get
			nElementi = nElementiCoda
		End Get
	End Property
	
	Public ReadOnly Property MaxAttesa() As Double
		Get
			MaxAttesa = MaxAttesaCoda
		End Get
	End Property
	
	Public ReadOnly Property SigmaAttesa() As Double
		Get
			SigmaAttesa = SigmaAttesaCoda
		End Get
	End Property
	
	Public ReadOnly Property AttesaMedia() As Double
		Get
			AttesaMedia = AttesaMediaCoda
		End Get
	End Property
	
	Private Sub Class_Initialize()
		
		LunghezzaAttuale = 0
		nElementiCoda = 0
		Primo = 0
		Ultimo = 0
		AttesaMediaCoda = 0
		SigmaAttesaCoda = 0
		MaxAttesaCoda = 0
	End Sub
	
	Public Sub New()
		MyBase.New()
		Class_Initialize()
	End Sub
	
	Public Sub Aggiungi(ByRef [nuovo] As intfElementoCoda)
		' Advances with wraparound. Meeting Primo means the queue is full: Ultimo steps back and
		' the new element is dropped without calling Entra or changing the counts.
		Ultimo = Ultimo + 1
		If (Ultimo > nMaxElemCoda) Then Ultimo = 0
		If Primo = Ultimo Then
			Ultimo = Ultimo - 1
		Else
			Coda(Ultimo) = [nuovo]
			[nuovo].Entra()
			nElementiCoda = nElementiCoda + 1
			LunghezzaAttuale = LunghezzaAttuale + [nuovo].Lunghezza
			If Piena = False Then
				' The comparison is strict. With threshold 10 and cars of 4 m, the third add (12
				' m) raises CodaPiena. A length of exactly 10 raises neither event here nor in
				' Togli.
				If LunghezzaAttuale > SogliaCoda Then
					RaiseEvent CodaPiena()
					Piena = True
				End If
			End If
			System.Diagnostics.Debug.WriteLine(VB6.TabLayout(Name & CStr(Primo) & CStr(Ultimo), Coda(Ultimo).key, Coda(Ultimo).Lunghezza))
		End If
	End Sub
	
	Public Sub Togli(ByRef vecchio As intfElementoCoda)
		' Static locals in an instance method are kept per queue, so i and the sums cover every
		' removal over the queue's life.
		Static i As Integer
		Static dblSommaAttese As Double
		Static dblSommaQuadrati As Double
		Dim dblDeltaT As Double
		
		' On an empty queue vecchio is left unchanged.
		If nElementiCoda <= 0 Then Exit Sub
		nElementiCoda = nElementiCoda - 1
		' Primo moves onto the oldest element, which is read and then cleared in that slot.
		Primo = Primo + 1
		If Primo > nMaxElemCoda Then Primo = 0
		LunghezzaAttuale = LunghezzaAttuale - Coda(Primo).Lunghezza
		'Stampiamo
		System.Diagnostics.Debug.WriteLine(VB6.TabLayout(CStr(Primo) & CStr(Ultimo), Coda(Primo).key, Coda(Primo).Lunghezza))
		'Se catturati se liberati
		If Piena = True Then
			If LunghezzaAttuale < SogliaCoda Then
				RaiseEvent CodaNonPiena()
				Piena = False
			End If
		End If
		
		'Calcolo media e tempo maggiore
		dblDeltaT = DateAndTime.Timer - Coda(Primo).InputTime
		'Alla media possiamo arrivarci semplicemnte
		i = i + 1 'i è il tracciatore di quanti ne sono usciti
		dblSommaAttese = dblSommaAttese + dblDeltaT
		AttesaMediaCoda = dblSommaAttese / i
		' Sigma quadro: media dei quadrati meno il quadrato della media (attese di 2 e 4 secondi: 1).
		dblSommaQuadrati = dblSommaQuadrati + dblDeltaT ^ 2
		SigmaAttesaCoda = dblSommaQuadrati / i - AttesaMediaCoda ^ 2
		
		If dblDeltaT > MaxAttesaCoda Then
			
			MaxAttesaCoda = dblDeltaT
		End If
		
		' The caller receives the element and the slot is emptied, so the queue no longer refers
		' to it.
		vecchio = Coda(Primo)
		Coda(Primo) = Nothing
		
	End Sub
	
	Public Sub Create(ByRef vName As String, ByRef nMax As Short, ByRef Cap As Single)
		' ReDim gives nMax + 1 slots. Cap becomes the threshold directly, without raising any
		' event.
		ReDim Coda(nMax)
		mvarName = vName
		nMaxElemCoda = nMax
		SogliaCoda = Cap
	End Sub
	
	Public Sub Clear()
		Dim Elemento As intfElementoCoda
		'So libero la mia memoria
          For Each Elemento In Coda
            ' Empty slots hold Nothing and fail the TypeOf test, so only stored clsAuto elements
            ' get Delete.
            If TypeOf Elemento Is clsAuto Then CType(Elemento, clsAuto).Delete()
        Next
		' The queue is then empty: its slots, count, length and indexes start again, and a queue
		' that was full raises CodaNonPiena through Soglia. The wait statistics are kept.
		ReDim Coda(nMaxElemCoda)
		nElementiCoda = 0
		LunghezzaAttuale = 0
		Primo = 0
		Ultimo = 0
		Soglia = SogliaCoda
    End Sub
End Class
''' <summary>
''' A plain element with a public length. Its Entra records no time.
''' </summary>
Friend Class ElementoCoda
	Implements intfElementoCoda
	
	Private sngLunghezza As Single
	Private lngKey As Integer
	
	Private dblTimeInput As Double
	
	Public ReadOnly Property InputTime() As Double Implements intfElementoCoda.InputTime
		Get
			InputTime = dblTimeInput
		End Get
	End Property
	
	Public ReadOnly Property key() As Integer Implements intfElementoCoda.key
		Get
			key = lngKey
		End Get
	End Property
	
	Public Property Lunghezza() As Single Implements intfElementoCoda.Lunghezza
		Get
			Lunghezza = sngLunghezza
		End Get
		Set(ByVal Value As Single)
			sngLunghezza = Value
		End Set
	End Property
	
	Private Function intfElementoCoda_Abbandona() As clsCoda Implements intfElementoCoda.Abbandona
		
	End Function
	
	Private Function intfElementoCoda_Esci() As clsCoda Implements intfElementoCoda.Esci
		
	End Function
	
	Private Function intfElementoCoda_Entra() As clsCoda Implements intfElementoCoda.Entra
		
	End Function
End Class

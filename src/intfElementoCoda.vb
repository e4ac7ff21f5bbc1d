''' <summary>
''' Element contract with a read-only input time and key, a settable length, and three operations
''' each returning clsCoda.
''' </summary>
Friend Interface intfElementoCoda
    ReadOnly Property InputTime() As Double
    ReadOnly Property key() As Integer
    Property Lunghezza() As Single
    Function Abbandona() As clsCoda
    Function Esci() As clsCoda
    Function Entra() As clsCoda
End Interface

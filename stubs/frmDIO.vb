' Stand-in for gamon.IO.Digital.frmDIO, a library that is not to be had here, with only the members
' Semafori uses. There is no I/O board: this panel is the board, one check box per channel of the
' channel file. Input channels are set by clicking them; output channels show what the program wrote.
Namespace gamon.IO.Digital
    Public Class StatoCanale
        Public Stato As Boolean
    End Class

    Public Class frmDIO
        Inherits Form

        Public StatoCanali() As StatoCanale
        Private NomeFile As String
        Private chkCanali() As CheckBox
        Private Ingresso() As Boolean

        ''' <summary>
        ''' nPorte ports of 8 channels each: channels 0 to 8 * nPorte - 1.
        ''' </summary>
        Public Sub New(ByVal vNomeFile As String, ByVal nPorte As Integer)
            Dim i As Integer
            NomeFile = vNomeFile
            ReDim StatoCanali(8 * nPorte - 1)
            ReDim chkCanali(8 * nPorte - 1)
            ReDim Ingresso(8 * nPorte - 1)
            For i = 0 To StatoCanali.Length - 1
                StatoCanali(i) = New StatoCanale
            Next
            Text = "I/O digitale"
            AutoScroll = True
            Size = New Size(240, 480)
            StartPosition = FormStartPosition.Manual
            Location = New Point(820, 0)
        End Sub

        ''' <summary>
        ''' Reads the channel file (lines "number IN|OUT name") and lays out the panel. Only the
        ''' first call does it; channel states are never reset.
        ''' </summary>
        Public Sub StartI_O()
            Dim Riga As String
            Dim Campi() As String
            Dim Canale As Integer
            Dim chk As CheckBox
            If Controls.Count > 0 Then Exit Sub
            For Each Riga In System.IO.File.ReadAllLines(NomeFile)
                Campi = Riga.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                Canale = CInt(Campi(0))
                chk = New CheckBox
                chk.Text = Canale & " " & Campi(1) & " " & Campi(2)
                Ingresso(Canale) = (Campi(1) = "IN")
                chk.AutoCheck = Ingresso(Canale)
                chk.Checked = StatoCanali(Canale).Stato
                chk.SetBounds(8, 4 + 22 * Controls.Count, 210, 20)
                chkCanali(Canale) = chk
                Controls.Add(chk)
            Next
        End Sub

        ''' <summary>
        ''' Takes the input channels' states from the panel.
        ''' </summary>
        Public Sub ReadAllInputs()
            Dim i As Integer
            For i = 0 To chkCanali.Length - 1
                If chkCanali(i) IsNot Nothing AndAlso Ingresso(i) Then StatoCanali(i).Stato = chkCanali(i).Checked
            Next
        End Sub

        ''' <summary>
        ''' Puts the output channels' states out on the panel.
        ''' </summary>
        Public Sub WriteAllOutputs()
            Dim i As Integer
            For i = 0 To chkCanali.Length - 1
                If chkCanali(i) IsNot Nothing AndAlso Not Ingresso(i) Then chkCanali(i).Checked = StatoCanali(i).Stato
            Next
        End Sub

        ''' <summary>
        ''' Redraws the panel: a channel that is on is shown in green.
        ''' </summary>
        Public Sub UpdateGraphics()
            Dim i As Integer
            For i = 0 To chkCanali.Length - 1
                If chkCanali(i) IsNot Nothing Then
                    chkCanali(i).BackColor = If(StatoCanali(i).Stato, Color.LightGreen, SystemColors.Control)
                End If
            Next
        End Sub
    End Class
End Namespace

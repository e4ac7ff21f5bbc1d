Imports System.Runtime.ExceptionServices
Imports Semafori

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' frmSemafori's Load loops until the window closes: the steps run from a Timer inside its loop,
''' one at a time, each until it returns True, and the last ends the loop by throwing (Show then
''' returns).
''' </summary>
Friend Module Aiuto
    Private Class FineProva
        Inherits Exception
    End Class

    Public Sub Esegui(ByVal frm As Form, ByVal ParamArray passi() As Func(Of Boolean))
        Dim n As Integer = 0
        Dim errore As ExceptionDispatchInfo = Nothing
        Dim limite As Date = Now.AddSeconds(40)
        Dim tmr As New Timer With {.Interval = 20}
        AddHandler tmr.Tick, Sub()
                                 Try
                                     If Now > limite Then Throw New TimeoutException("passo " & n)
                                     If passi(n)() Then n += 1
                                 Catch ex As Exception
                                     errore = ExceptionDispatchInfo.Capture(ex)
                                 End Try
                                 If errore IsNot Nothing OrElse n = passi.Length Then
                                     tmr.Stop()
                                     Throw New FineProva
                                 End If
                             End Sub
        tmr.Start()
        Try
            frm.Show()
        Finally
            tmr.Dispose()
            ChiudiTutto()
        End Try
        If errore IsNot Nothing Then errore.Throw()
        Assert.Equal(passi.Length, n)
    End Sub

    Public Sub ChiudiTutto()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' A step that waits for the given time.
    ''' </summary>
    Public Function Pausa(ByVal secondi As Double) As Func(Of Boolean)
        Dim fine As Date = Nothing
        Return Function()
                   If fine = Nothing Then fine = Now.AddSeconds(secondi)
                   Return Now >= fine
               End Function
    End Function

    ''' <summary>
    ''' The I/O panel's check box for a channel, as a user sees it.
    ''' </summary>
    Public Function Canale(ByVal frm As frmSemafori, ByVal n As Integer) As CheckBox
        Return frm.frmDigitalIO.Controls.OfType(Of CheckBox).Single(Function(c) c.Text.StartsWith(n & " "))
    End Function

    Public Function Finestra(ByVal titolo As String) As Form
        Return Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Text = titolo AndAlso Not f.IsDisposed)
    End Function

    Public Function Immagine(ByVal frm As frmSemafori, ByVal i As Integer) As Image
        Return CType(frm.Controls.Find("_PicLuci_" & i, False)(0), PictureBox).Image
    End Function

    ''' <summary>
    ''' A mouse click on a control, as the user gives it.
    ''' </summary>
    Public Sub Clicca(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Public Function Conta(ByVal txt As TextBox) As Integer
        Return CInt(txt.Text)
    End Function
End Module

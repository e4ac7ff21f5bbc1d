' Stand-in for gamon.SimulationObjects.frmEventDistribution, a library that is not to be had here:
' a random event process (exponential or Gaussian intervals) with only the members Semafori uses.
Namespace gamon.SimulationObjects
    Public Class frmEventDistribution
        Inherits Form

        Public Event Trigger(ByVal sender As Object, ByVal e As EventArgs)

        Private Distribuzione As String
        Private Parametro1 As Double
        Private Parametro2 As Double
        Private WithEvents tmrEvento As New Timer

        ''' <summary>
        ''' Esponenziale: p1 is the mean. Gaussiana: p1 is the mean and p2 the standard deviation.
        ''' Both in seconds.
        ''' </summary>
        Public Sub New(ByVal Nome As String, ByVal vDistribuzione As String, ByVal p1 As Double, Optional ByVal p2 As Double = 0)
            Distribuzione = vDistribuzione
            Parametro1 = p1
            Parametro2 = p2
            Text = Nome
            Size = New Size(160, 90)
            Dim lblDistribuzione As New Label
            lblDistribuzione.Dock = DockStyle.Fill
            If Distribuzione = "Esponenziale" Then
                lblDistribuzione.Text = Distribuzione & vbCrLf & "media " & p1
            Else
                lblDistribuzione.Text = Distribuzione & vbCrLf & "media " & p1 & vbCrLf & "scarto " & p2
            End If
            Controls.Add(lblDistribuzione)
        End Sub

        ''' <summary>
        ''' Next interval in seconds, drawn with Rnd.
        ''' </summary>
        Private Function Estrai() As Double
            If Distribuzione = "Esponenziale" Then
                Return -Parametro1 * Math.Log(1 - Rnd())
            End If
            ' Box-Muller
            Return Parametro1 + Parametro2 * Math.Sqrt(-2 * Math.Log(1 - Rnd())) * Math.Cos(2 * Math.PI * Rnd())
        End Function

        ''' <summary>
        ''' Starts a one-shot timer: Trigger is raised once when it runs out.
        ''' </summary>
        Public Sub StartTimer()
            ' An interval at or below zero takes the timer's shortest, 1 ms.
            tmrEvento.Interval = CInt(Math.Max(1, Estrai() * 1000))
            tmrEvento.Start()
        End Sub

        Public Sub StopTimer()
            tmrEvento.Stop()
        End Sub

        Private Sub tmrEvento_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrEvento.Tick
            tmrEvento.Stop()
            RaiseEvent Trigger(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then tmrEvento.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace

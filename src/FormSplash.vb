Public Class FormSplash

    ''' <summary>
    ''' Shared fade state: below 1 it is the opacity being stepped, and from 1 up it counts hold
    ''' ticks. It is not reset when another instance loads.
    ''' </summary>
    Public Shared opacityRate As Double = 0
    Public Shared fadingIn As Boolean = True
    Public Shared fadingOut As Boolean = False
    Public Shared killApplication As Boolean = False

    Private Sub FormSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts invisible, and each 50 ms tick moves opacity by 0.025, so fading in takes about
        ' 40 ticks (2 s).
        Me.Opacity = 0
        Me.Timer1.Interval = 50
        Me.Timer1.Enabled = True
        Me.Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Hold phase: counts from 1 to 20, about 19 ticks (near 1 s) at full opacity, then drops
        ' to 0.99 so the fade-out branch takes over.
        If opacityRate >= 1 Then
            opacityRate += 1
            If opacityRate >= 20 Then
                opacityRate = 0.99
                Me.Opacity = opacityRate
            End If

        ElseIf fadingIn = True Then
            opacityRate = opacityRate + 0.025
            Me.Opacity = opacityRate
            ' Switching to fade-out still leaves opacityRate at or above 1, so the hold phase runs
            ' first.
            If opacityRate >= 1 Then
                fadingIn = False
                fadingOut = True
            End If
        ElseIf fadingOut = True Then
            opacityRate = opacityRate - 0.025
            If opacityRate < 0 Then
                opacityRate = 0.0
            End If
            Me.Opacity = opacityRate
            If Me.Opacity <= 0 Then
                fadingOut = False
                fadingIn = False
            End If
        Else
            ' Reached only after fade-out clears both flags.
            Me.Timer1.Stop()
            Me.Timer1.Enabled = False
            Me.Timer1.Dispose()
            Me.Close()
        End If

    End Sub

End Class

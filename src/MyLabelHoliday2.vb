' Mouse clicks and moves are forwarded to LbPtr, which stores the sender's LbNo and raises an
' event without arguments, so handlers read LbNo to tell which control fired.
Imports System.Windows.Forms

Partial Class MyLabelHoliday2
    ''' <summary>
    ''' Starts as Me; pointing it at another instance sends both events there.
    ''' </summary>
    Public LbPtr As MyLabelHoliday2
    Public LbNo As Long

    ''' <summary>
    ''' イベント
    ''' </summary>
    Public Event MyEventMouseClick()
    Public Event MyEventMouseMove()

    Public Sub New()
        LbPtr = Me
    End Sub

    Public Sub RaiseMyEventMouseClick(No As Long)
        ' Set before raising so handlers read this number.
        LbNo = No
        RaiseEvent MyEventMouseClick()
    End Sub

    Public Sub RaiseMyEventMouseMove(No As Long)
        LbNo = No
        RaiseEvent MyEventMouseMove()
    End Sub

    Private Sub MyLabel_MouseClick() Handles Me.MouseClick
        LbPtr.RaiseMyEventMouseClick(LbNo)
    End Sub

    Private Sub MyLabel_MouseMove() Handles Me.MouseMove
        LbPtr.RaiseMyEventMouseMove(LbNo)
    End Sub
End Class

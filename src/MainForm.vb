''' <summary>
''' Stacks one label per Holidays entry 25 pixels apart above a bottom-docked LbEntry; each label
''' gets its index as LbNo and the shared LbHoliday as LbPtr, whose move and click events copy
''' Holidays(LbHoliday.LbNo) into the form title and LbEntry.
''' </summary>
Class MainForm
    Inherits Form

    Private WithEvents LbHoliday As New MyLabelHoliday2
    Private LbEntry As New Label With {.Dock = DockStyle.Bottom}
    Private Holidays() As String = {"1/1 New Year", "2/11 Founding", "5/5 Children"}

    Public Sub New()
        For i = 0 To Holidays.Length - 1
            Controls.Add(New MyLabelHoliday2 With {.Text = Holidays(i), .LbNo = i, .LbPtr = LbHoliday, .Top = i * 25})
        Next
        Controls.Add(LbEntry)
    End Sub

    Private Sub LbHoliday_MyEventMouseMove() Handles LbHoliday.MyEventMouseMove
        Text = Holidays(LbHoliday.LbNo)
    End Sub

    Private Sub LbHoliday_MyEventMouseClick() Handles LbHoliday.MyEventMouseClick
        LbEntry.Text = Holidays(LbHoliday.LbNo)
    End Sub

    Shared Sub Main()
        Application.Run(New MainForm)
    End Sub
End Class

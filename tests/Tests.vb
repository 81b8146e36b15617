''' <summary>
''' Raises mouse move and click on holiday labels 1 and 2 through reflection, then counts failed
''' checks; Main returns that count, so zero means both passed.
''' </summary>
Module Tests
    Sub Raise(C As Control, Name As String)
        GetType(Control).GetMethod(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(C, {New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)})
    End Sub

    Function Main() As Integer
        Dim F As New calendar.MainForm
        Raise(F.Controls(1), "OnMouseMove")
        Raise(F.Controls(2), "OnMouseClick")
        ' Controls follow add order: indexes 0 to 2 are the holiday labels and 3 is LbEntry.
        Dim Failed = {F.Text = F.Controls(1).Text, F.Controls(3).Text = F.Controls(2).Text}.Count(Function(Ok) Not Ok)
        Console.WriteLine($"{2 - Failed} passed, {Failed} failed")
        Return Failed
    End Function
End Module

Partial Class MyLabelHoliday2
    Inherits Label

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.ResumeLayout(False)

    End Sub
End Class

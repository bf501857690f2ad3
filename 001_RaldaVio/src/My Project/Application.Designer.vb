Namespace My

    ''' <summary>
    ''' The start, through VB's application framework: the main form is the examples' list.
    ''' </summary>
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.RaldaVio.MainForm
        End Sub

    End Class

End Namespace

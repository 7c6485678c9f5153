Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Makes MainForm the program's main window.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Wasp_Test.MainForm
        End Sub

    End Class

End Namespace

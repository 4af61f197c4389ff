Namespace My

    ''' <summary>
    ''' The application framework's start: it opens Form1 as the main form.
    ''' </summary>
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Populous_Game_Values_Module.Form1
        End Sub
    End Class
End Namespace

Namespace My

    ' Die Anwendung startet mit Form1 als Hauptformular.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.PolynomRegression.Form1
        End Sub

    End Class

End Namespace

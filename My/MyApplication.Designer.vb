Namespace My

    Partial Friend Class MyApplication

        '主表單是另一個組件中的 Form1
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = New Global.myRSViewer.Form1
        End Sub
    End Class
End Namespace

Option Strict On
Option Explicit On

Namespace My
    Partial Friend Class MyApplication
        ' StdyFrm is the main window; the application ends when it closes.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.PhotAlba.StdyFrm
        End Sub
    End Class
End Namespace

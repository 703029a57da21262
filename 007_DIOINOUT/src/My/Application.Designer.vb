Namespace My

    ' The start of the program: the compiler's My template supplies Sub Main, which runs this
    ' application and its main form.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.DIO_INOUT.FormDIO
        End Sub
    End Class
End Namespace

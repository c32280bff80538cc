Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Interface_USB_V2.Principal
        End Sub
    End Class
End Namespace

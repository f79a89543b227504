Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' The default frmMain instance becomes the form the application opens first.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.DalroVan.frmMain
        End Sub
    End Class
End Namespace

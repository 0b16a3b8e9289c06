Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.E_PE_ME_MPE_MAE_MAPE.Form1
        End Sub
    End Class
End Namespace

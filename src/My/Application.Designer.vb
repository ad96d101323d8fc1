Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ConfiaForm.FrmConfia
        End Sub

    End Class

End Namespace

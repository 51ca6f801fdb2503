Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Web_Palette_Pro.frmMain
        End Sub

    End Class

End Namespace

Namespace My

    Partial Friend Class MyApplication

        ' The menu that opens first is the default instance, which Scene and Result reach as MainMenu.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Hunting_Shot_Simulator.MainMenu
        End Sub

    End Class

End Namespace

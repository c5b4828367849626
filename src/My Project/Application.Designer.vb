Namespace My

    ' Names the startup form of the compiler-supplied My.MyApplication.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.DamageSimulator.Frm_Main
        End Sub

    End Class

End Namespace

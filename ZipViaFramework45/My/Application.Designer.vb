Namespace My

    Partial Friend Class MyApplication

        ' Names the form that the compiler's Sub Main opens.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ZipViaFramework45.frmFramework45
        End Sub

    End Class

End Namespace

Namespace My

    Partial Friend Class MyApplication

        ' Names the form that the compiler's Sub Main opens.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ZipViaFramework40.frmFramework40
        End Sub

    End Class

End Namespace

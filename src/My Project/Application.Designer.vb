Namespace My

    ''' <summary>
    ''' The program starts through the Sub Main that MyType WindowsForms supplies, which runs this
    ''' application with frmDipoleDesigner as its main form.
    ''' </summary>
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.DipoleDesigner.frmDipoleDesigner
        End Sub

    End Class

End Namespace

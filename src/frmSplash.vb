Imports DipoleDesigner.modCommon

Public Class frmSplash

    ''' <summary>
    ''' Shows the program's name, version, description and copyright for the given number of seconds,
    ''' painting while it waits, then returns with the splash still open for the caller to close.
    ''' </summary>
    Public Sub Display(ByVal ProgramName As String,
                       ByVal Version As String,
                       ByVal Description As String,
                       ByVal Copyright As String,
                       ByVal Seconds As Double,
                       ByVal ShowInTaskbar As Boolean,
                       ByVal TopMost As Boolean)
        Dim dtEnd As Date

        lblProgramName.Text = ProgramName
        lblInfo.Text = Version & CRLF & Description & CRLF & Copyright
        Me.ShowInTaskbar = ShowInTaskbar
        Me.TopMost = TopMost

        Me.Show()
        Me.Refresh()

        dtEnd = Now.AddSeconds(Seconds)
        Do While (Now < dtEnd)
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

End Class

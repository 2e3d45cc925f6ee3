''' <summary>
''' Shows the program's help file, a plain text file installed beside the program.
''' </summary>
Public Class frmHelp

    Private Const HELP_FILE As String = "DipoleDesignerHelp.txt"

    Private Sub frmHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtHelp.Text = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, HELP_FILE))
        txtHelp.SelectionStart = 0
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class

Imports DipoleDesigner.modCommon

''' <summary>
''' Program information with an appeal for donations; it also serves as the donation screen at start.
''' </summary>
Public Class frmAboutWithDonations

    Private Sub frmAboutWithDonations_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblProgramName.Text = "DipoleDesigner"
        lblInfo.Text = "Version " & MyVersion & CRLF & "Dipole Antenna Design Program" & CRLF & MyCopyright
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

End Class

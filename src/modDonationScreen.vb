''' <summary>
''' Shows the appeal for donations through the About form, which carries it.
''' </summary>
Module modDonationScreen

    ''' <summary>
    ''' Shows the donation screen when Display is True, and waits until the user closes it when
    ''' Modal is True.
    ''' </summary>
    Public Sub DisplayDonationScreen(ByVal Display As Boolean, ByVal Modal As Boolean)
        If (Not Display) Then Exit Sub

        If (Modal) Then
            frmAboutWithDonations.ShowDialog()
            frmAboutWithDonations.Dispose()
        Else
            frmAboutWithDonations.Show()
        End If
    End Sub

End Module

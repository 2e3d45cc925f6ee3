''' <summary>
''' Program-wide values and start-up and shut-down routines shared by the forms.
''' </summary>
Module modCommon

    Public MyVersion As String = ""
    Public MyCopyright As String = ""

    ''' <summary>
    ''' Set once the program has begun to close its forms, so a closing form does not start it again.
    ''' </summary>
    Public ExitInProgress As Boolean = False

    ''' <summary>
    ''' Line break that the splash and About texts join their lines with.
    ''' </summary>
    Public CRLF As String = ""

    Public Sub InitASCII()
        CRLF = Chr(13) & Chr(10)
    End Sub

    ''' <summary>
    ''' Takes the first FieldCount fields of the program's version (3 gives "1.0.0") and its copyright.
    ''' </summary>
    Public Sub InitializeProgramInfo(ByVal FieldCount As Integer)
        MyVersion = My.Application.Info.Version.ToString(FieldCount)
        MyCopyright = My.Application.Info.Copyright
    End Sub

    ''' <summary>
    ''' Closes every open form of the program except the main window, frmDipoleDesigner, and that
    ''' too when CloseMainForm is True.
    ''' </summary>
    Public Sub ExitProgram(ByVal CloseMainForm As Boolean)
        Dim iForm As Integer

        ExitInProgress = True

        ' Counting down keeps the remaining indexes valid as each closed form leaves the list.
        For iForm = Application.OpenForms.Count - 1 To 0 Step -1
            If (CloseMainForm) OrElse (Not TypeOf Application.OpenForms(iForm) Is frmDipoleDesigner) Then
                Application.OpenForms(iForm).Close()
            End If
        Next
    End Sub

End Module

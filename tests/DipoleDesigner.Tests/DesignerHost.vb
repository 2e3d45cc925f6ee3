Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the main window as the program joins it.
''' </summary>
Friend Module DesignerHost

    ''' <summary>
    ''' Shows a new main window as the program does; the donation screen that its Load opens is
    ''' closed once it shows.
    ''' </summary>
    Friend Function OpenDesigner() As frmDipoleDesigner
        Dim frm As New frmDipoleDesigner
        Using donation As New FormWatcher(Of frmAboutWithDonations)(Function(f) f.lblDonations.Text)
            frm.Show()
        End Using
        Return frm
    End Function

    ''' <summary>
    ''' Opens a new main window, picks a design with its toolbar button, types 7 MHz and the second
    ''' value, and runs a tick.
    ''' </summary>
    Friend Function OpenDesign(ByVal TypeButton As Func(Of frmDipoleDesigner, ToolStripButton), ByVal Parameter2 As String) As frmDipoleDesigner
        Dim frm As frmDipoleDesigner = OpenDesigner()
        TypeButton(frm).PerformClick()
        frm.txtFrequency.Text = "7"
        frm.txtParameter2.Text = Parameter2
        Tick(frm)
        Return frm
    End Function

    ''' <summary>
    ''' Runs the window's own timer tick, as its 100 ms timer would.
    ''' </summary>
    Friend Sub Tick(ByVal frm As frmDipoleDesigner)
        GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.tmrMain, {EventArgs.Empty})
    End Sub

End Module

''' <summary>
''' Watches, while the program runs a message loop of its own (a modal dialog, the splash's wait),
''' for a visible form of type T. Once found, Reader reads it into Result, and a modal form is then
''' closed as its user would.
''' </summary>
Friend Class FormWatcher(Of T As Form)
    Implements IDisposable

    Public Result As String
    Private ReadOnly Reader As Func(Of T, String)
    Private WithEvents tmrWatch As New Timer With {.Interval = 50}

    Public Sub New(ByVal Reader As Func(Of T, String))
        Me.Reader = Reader
        tmrWatch.Start()
    End Sub

    Private Sub tmrWatch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrWatch.Tick
        For Each frmOpen As Form In Application.OpenForms
            If (TypeOf frmOpen Is T) AndAlso frmOpen.Visible Then
                tmrWatch.Stop()
                Result = Reader(CType(frmOpen, T))
                If (frmOpen.Modal) Then frmOpen.Close()
                Exit For
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tmrWatch.Dispose()
    End Sub

End Class

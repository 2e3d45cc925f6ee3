Imports System.Drawing.Printing
Imports System.Reflection

''' <summary>
''' Each sheet is drawn onto a page-sized bitmap, one pixel a hundredth of an inch, by the page
''' handler that PrintAntennaDesignData attaches for the window's type.
''' </summary>
Public Class PrintTests

    Private Shared Function DrawSheet(ByVal frm As frmDipoleDesigner, ByVal Handler As String) As Bitmap
        Dim bmpPage As New Bitmap(850, 1100)
        Assert.True(frm.tsbtnPrint.Enabled)
        Using g As Graphics = Graphics.FromImage(bmpPage)
            g.Clear(Color.White)
            Dim ev As New PrintPageEventArgs(g, New Rectangle(100, 100, 650, 900), New Rectangle(0, 0, 850, 1100), Nothing)
            ev.HasMorePages = True
            GetType(frmDipoleDesigner).GetMethod(Handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {frm, ev})
            Assert.False(ev.HasMorePages)
        End Using
        frm.Close()
        Return bmpPage
    End Function

    ''' <summary>
    ''' Each pair of values is the X and Y of a point on the diagram's wires.
    ''' </summary>
    Private Shared Sub AssertInked(ByVal bmpPage As Bitmap, ByVal ParamArray XY() As Integer)
        For i As Integer = 0 To XY.Length - 1 Step 2
            Assert.True(bmpPage.GetPixel(XY(i), XY(i + 1)).R < 128, "no ink at " & XY(i) & ", " & XY(i + 1))
        Next
    End Sub

    <Fact>
    Public Sub StandardSheetDrawsSplitDipoleOverFeedline()
        Dim bmpPage As Bitmap = DrawSheet(OpenDesign(Function(f) f.tsbtnSTD, ""), "pd_STD_PrintPage")
        AssertInked(bmpPage, 200, 250, 700, 250, 425, 262, 437, 262, 412, 400)
        ' The two legs do not touch.
        Assert.Equal(Color.White.ToArgb(), bmpPage.GetPixel(431, 250).ToArgb())
    End Sub

    <Fact>
    Public Sub OffCentreFedSheetDrawsLegsIntoBalun()
        Dim bmpPage As Bitmap = DrawSheet(OpenDesign(Function(f) f.tsbtnOCF, "33"), "pd_OCF_PrintPage")
        AssertInked(bmpPage, 180, 250, 700, 250, 260, 265, 290, 265, 250, 320, 262, 420)
        Assert.Equal(Color.White.ToArgb(), bmpPage.GetPixel(275, 250).ToArgb())
    End Sub

    <Fact>
    Public Sub CoaxialSheetDropsBothFeedLeadsVertically()
        Dim bmpPage As Bitmap = DrawSheet(OpenDesign(Function(f) f.tsbtnCoax, "66"), "pd_Coax_PrintPage")
        AssertInked(bmpPage, 175, 250, 690, 250, 300, 238, 300, 262)
        ' From the coax boxes down the feedline box, both leads stand on FEEDLINE_L and FEEDLINE_R.
        For Y As Integer = 265 To 445 Step 5
            AssertInked(bmpPage, 412, Y, 437, Y)
        Next
    End Sub

End Class

Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Reflection
Imports System.Runtime.InteropServices

Public Class PrintTests

    ''' <summary>
    ''' File > Print on the selected tab; for each page its preview rendered, whether something is
    ''' drawn on it. The preview disposes its pages when it closes, so they are read while it is open.
    ''' </summary>
    Private Function Preview(main As Form1, tab As TabPage) As Boolean()
        Dim drawn As Boolean() = Nothing
        main.TabControl1.SelectedTab = tab
        Answer(Sub() main.miPrintPre.PerformClick(),
               other:=Sub(f)
                          Dim dialog = TryCast(f, PrintPreviewDialog)
                          If dialog Is Nothing Then Return
                          Dim pages = CType(GetType(PrintPreviewControl).GetField("page_infos", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog.PrintPreviewControl), PreviewPageInfo())
                          If pages Is Nothing Then Return
                          drawn = pages.Select(Function(p) HasDrawing(p.Image)).ToArray()
                          dialog.Close()
                      End Sub)
        Return drawn
    End Function

    ''' <summary>
    ''' True when the page holds pixels of more than one colour.
    ''' </summary>
    Private Function HasDrawing(page As Image) As Boolean
        Using bitmap As New Bitmap(page)
            Dim data = bitmap.LockBits(New Rectangle(Point.Empty, bitmap.Size), ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb)
            Dim pixels(bitmap.Width * bitmap.Height - 1) As Integer
            Marshal.Copy(data.Scan0, pixels, 0, pixels.Length)
            bitmap.UnlockBits(data)
            Return pixels.Any(Function(p) p <> pixels(0))
        End Using
    End Function

    <Fact>
    Public Sub EachTabPrintsItsReportOnOnePage()
        Dim main = ShowMain()
        main.tbLLIn1.Text = "100"
        main.tbLLIn3.Text = "10"
        Answer(Sub() Click(main, main.tbLL, main.pbLLCalc))
        main.tbGLIn1.Text = "100"
        main.tbGLIn2.Text = "14.7"
        main.tbGLIn3.Text = "100"
        Click(main, main.tbGL, main.pbGLCAL)
        Click(main, main.tbVisc, main.viscCalcPB)
        main.hsInputBox.Text = "0.1"
        Click(main, main.tbHole, main.hsCalcPB)
        Assert.NotEqual("", main.tbLLOut1.Text)
        Assert.NotEqual("", main.tbGLOut1.Text)
        Assert.NotEqual("", main.viscCalcOutput.Text)

        For Each tabPage In {main.tbLL, main.tbGL, main.tbVisc, main.tbHole, main.tbSales}
            Assert.Equal({True}, Preview(main, tabPage))
        Next
        main.Close()
    End Sub

End Class

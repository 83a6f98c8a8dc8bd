''' <summary>
''' Drives the main window's print paths against the sample house and generated houses. Each job's
''' pages are captured through a PreviewPrintController set on PrintDocument1. Dialogs and message
''' boxes that a job opens are answered in order through Answering, so each test lists its answers
''' in the sequence the windows appear. Pages are checked by sampling pixels: Column compares the
''' colour at fixed points with each photo file's top-left pixel to tell which photo sits in which
''' row. The layout expected is three photos a page, on the left for odd pages and on the right for
''' even ones.
''' </summary>
Public Class LedgerTests

    ''' <summary>
    ''' The sample house's eight photos in order, so the index Column finds plus one is the photo
    ''' number; at three a page they fill three pages (3+3+2).
    ''' </summary>
    Private ReadOnly SamplePhotos As String() = Enumerable.Range(1, 8).Select(Function(i) "sample/house1/photos/" & i & ".png").ToArray()

    ' Centres of the three photo rows, and one point left and one right on the page (1/100 inch):
    ' odd pages have the photo left (x 125) and the table right (x 595), even pages the mirror.
    Private Shared ReadOnly Rows As Integer() = {222, 582, 942}
    ''' <summary>
    ''' Left (150) falls in the odd pages' photo column near x 125, and Right (650) in the even
    ''' pages' photo column near x 595.
    ''' </summary>
    Private Const Left As Integer = 150
    Private Const Right As Integer = 650

    ''' <summary>Runs a print job into a preview controller on PrintDocument1, and returns its pages.</summary>
    Private Shared Function Rendered(ByVal frm As 戸別調査データFrm, ByVal start As Action, ByVal ParamArray answers() As Action(Of Form)) As PreviewPageInfo()
        ' Setting the controller before start runs makes the job render into page images held by
        ' ctl rather than go to a printer.
        Dim ctl As New PreviewPrintController
        frm.PrintDocument1.PrintController = ctl
        Answering(start, answers)
        ' Read only after Answering returns, by which time start has finished and every window it
        ' opened has been answered.
        Return ctl.GetPreviewPageInfo()
    End Function

    ''' <summary>The numbers of the photos in the three rows at x on a page, told by their colours (0: none).</summary>
    Private Shared Function Column(ByVal page As PreviewPageInfo, ByVal x As Integer, ByVal photos() As String) As Integer()
        ' A photo's reference colour is its top-left pixel; ColourPhotos fills each whole image
        ' with one colour, so that pixel stands for the whole photo.
        Dim colours = photos.Select(Function(f)
                                        Using bmp As New Bitmap(Path.Combine(ProgramFolder, f))
                                            Return bmp.GetPixel(0, 0)
                                        End Using
                                    End Function).ToList()
        Dim img As Bitmap = page.Image
        ' One number for each entry of Rows, so the result always has three elements, top row
        ' first.
        Return Rows.Select(Function(y)
                               Dim c As Color = img.GetPixel(x, y)
                               ' A match needs the summed RGB difference under 12: photo 1 of
                               ' ColourPhotos is (10,245,70), and a page pixel of (12,243,71)
                               ' differs by 5 and matches. FindIndex gives -1 on no match, so +1
                               ' turns that into 0 and index 0 into photo 1.
                               Return colours.FindIndex(Function(k) Math.Abs(CInt(k.R) - c.R) + Math.Abs(CInt(k.G) - c.G) + Math.Abs(CInt(k.B) - c.B) < 12) + 1
                           End Function).ToArray()
    End Function

    ''' <summary>
    ''' Runs once through the menu item and once through PrintPre directly, and expects the same
    ''' result from both.
    ''' </summary>
    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub PreviewShowsTheWholeLedgerTwoPagesSideBySide(ByVal fromMenu As Boolean)
        Dim frm = OpenHouse(SampleHouse)
        Dim printed As Integer = 0
        ' Counts PrintPage calls, one for each rendered page, so 3 means the preview rendered all
        ' eight photos in one pass.
        AddHandler frm.PrintDocument1.PrintPage, Sub() printed += 1
        Dim columns As Integer, rowCount As Integer
        Answering(Sub()
                      If fromMenu Then frm.印刷プレビューToolStripMenuItem.PerformClick() Else frm.PrintPre()
                  End Sub,
                  Sub(preview)
                      ' Pumps pending messages before the preview's grid is read; two columns and
                      ' one row mean two pages side by side.
                      Application.DoEvents()
                      columns = frm.PrintPreviewDialog1.PrintPreviewControl.Columns
                      rowCount = frm.PrintPreviewDialog1.PrintPreviewControl.Rows
                      preview.Close()
                  End Sub)
        frm.Close()
        Assert.Equal(3, printed)
        Assert.Equal(2, columns)
        Assert.Equal(1, rowCount)
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub APrintAfterThePreviewReachesTheDocumentsOwnController(ByVal fromMenu As Boolean)
        Dim frm = OpenHouse(SampleHouse)
        ' The preview closed; from the menu, OK to the duplex reminder; then every page.
        Dim answers As New List(Of Action(Of Form)) From {Sub(preview) preview.Close()}
        ' Only the menu path shows the duplex reminder, so the direct PrintOut call gets one
        ' answer fewer.
        If fromMenu Then answers.Add(Sub(box) Find(Of Button)(box, "OK").PerformClick())
        answers.Add(PrintPages())
        ' Exactly 3 pages in ctl means the print after the preview rendered through the controller
        ' set on PrintDocument1.
        Dim pages = Rendered(frm, Sub()
                                      If fromMenu Then frm.印刷プレビューToolStripMenuItem.PerformClick() Else frm.PrintPre()
                                      If fromMenu Then frm.印刷ToolStripMenuItem.PerformClick() Else frm.PrintOut()
                                  End Sub, answers.ToArray())
        frm.Close()
        Assert.Equal(3, pages.Length)
    End Sub

    <Fact>
    Public Sub LedgerPrintRemindsOfDuplexThenPrintsEveryPage()
        Dim frm = OpenHouse(SampleHouse)
        Dim reminder As String = Nothing
        ' Answers in order: the reminder box first, then the print dialog for every page.
        Dim pages = Rendered(frm, Sub() frm.印刷ToolStripMenuItem.PerformClick(),
                             Sub(box)
                                 reminder = MessageText(box)
                                 Find(Of Button)(box, "OK").PerformClick()
                             End Sub,
                             PrintPages())
        frm.Close()
        Assert.Equal("プリンターの設定を両面印刷にしてください。", reminder)
        Assert.Equal(3, pages.Length)
    End Sub

    <Fact>
    Public Sub ThreePhotosAPageOddPagesLeftEvenPagesMirrored()
        Dim frm = OpenHouse(SampleHouse)
        Dim pages = Rendered(frm, Sub() frm.PrintOut(), PrintPages())
        frm.Close()
        ' Photos 1 to 3 are expected on the left of page 1, 4 to 6 on the right of page 2, and 7
        ' and 8 on the left of page 3, with its bottom row empty.
        Assert.Equal(3, pages.Length)
        Assert.Equal({1, 2, 3}, Column(pages(0), Left, SamplePhotos))
        ' The table side of each page must show no photo colour at any of the three rows.
        Assert.Equal({0, 0, 0}, Column(pages(0), Right, SamplePhotos))
        Assert.Equal({0, 0, 0}, Column(pages(1), Left, SamplePhotos))
        Assert.Equal({4, 5, 6}, Column(pages(1), Right, SamplePhotos))
        Assert.Equal({7, 8, 0}, Column(pages(2), Left, SamplePhotos))
    End Sub

    <Fact>
    Public Sub TheFirstTableOfEachPageCarriesTheHouseNumber()
        Dim frm = OpenHouse(SampleHouse)
        Dim pages = Rendered(frm, Sub() frm.PrintOut(), PrintPages())
        frm.Close()
        ' The house number cell: x from the table's left + 48 to + 148, y 50 to 86.
        For Each cell In {New With {.Page = 0, .X = 595 + 48}, New With {.Page = 1, .X = 70 + 48}}
            ' Page 1 (index 0) has its table on the right at 595 and page 2 on the left at 70.
            ' Counting keeps 3 units inside each edge of the cell, so only its interior ink is
            ' counted.
            Dim img As Bitmap = pages(cell.Page).Image
            Dim ink As Integer = 0
            For x As Integer = cell.X + 3 To cell.X + 97
                For y As Integer = 53 To 83
                    If img.GetPixel(x, y).GetBrightness() < 0.5 Then ink += 1
                Next
            Next
            Assert.True(ink > 20, "no house number on page " & (cell.Page + 1))
        Next
    End Sub

    <Theory>
    <InlineData(4, 6)>
    <InlineData(3, 5)>
    Public Sub APageRangeStartsOnAnOddPageAndEndsOnAnEvenOne(ByVal first As Integer, ByVal last As Integer)
        ' 21 photos make 7 pages of three. The range 4 to 6 or 3 to 5 must come out as pages 3 to
        ' 6, widened so it starts on an odd page and ends on an even one.
        Dim photos = ColourPhotos("ledger/", 21)
        Dim frm = OpenHouse(WriteHouse("ledger.xml", "ledger/", photos))
        Dim pages = Rendered(frm, Sub() frm.PrintOut(), PrintPages(first, last))
        frm.Close()
        Assert.Equal(4, pages.Length)
        ' Page 3 holds photos 7 to 9 on its left; page 6, being even, holds 16 to 18 on its right.
        Assert.Equal({7, 8, 9}, Column(pages(0), Left, photos))
        Assert.Equal({16, 17, 18}, Column(pages(3), Right, photos))
    End Sub

    <Fact>
    Public Sub AfterAJobEndsAtTheLastPhotoTheNextStartsAtPhotoOne()
        Dim frm = OpenHouse(SampleHouse)
        ' The first job runs through photo 8 and ends.
        Rendered(frm, Sub() frm.PrintOut(), PrintPages())
        ' As the preview's own print button does: the document printed again, with nothing reset.
        Dim pages = Rendered(frm, Sub() frm.PrintDocument1.Print())
        frm.Close()
        ' With no answers given, Answering also fails if this second job opens any window; its
        ' first page must start again at photo 1.
        Assert.Equal({1, 2, 3}, Column(pages(0), Left, SamplePhotos))
    End Sub

    <Fact>
    Public Sub AnUnreadablePhotoEndsThePrintInAMessage()
        ' The job is expected to open the print dialog and then, on reaching the photo that cannot
        ' be loaded, a box reading 印刷できません.
        Dim photos = {"sample/house1/photos/1.png", "sample/house1/photos/missing.png"}
        Dim frm = OpenHouse(WriteHouse("unreadable.xml", "sample/house1/", photos))
        Dim message As String = Nothing
        Rendered(frm, Sub() frm.PrintOut(), PrintPages(),
                 Sub(box)
                     message = MessageText(box)
                     Find(Of Button)(box, "OK").PerformClick()
                 End Sub)
        frm.Close()
        Assert.Equal("印刷できません", message)
    End Sub

    <Fact>
    Public Sub PageSetupSetsTheLedgersPage()
        Dim frm = OpenHouse(SampleHouse)
        ' Choosing Landscape in the dialog PageSet opens is expected to show on PrintDocument1's
        ' default page settings afterwards.
        Answering(Sub() frm.PageSet(),
                  Sub(dialog)
                      Find(Of RadioButton)(dialog, "L&andscape").Checked = True
                      Find(Of Button)(dialog, "OK").PerformClick()
                  End Sub)
        Dim landscape As Boolean = frm.PrintDocument1.DefaultPageSettings.Landscape
        frm.Close()
        Assert.True(landscape)
    End Sub

End Class

' Loads one house's survey XML into a table of photo records and shows six records at a time, each
' as a picture with a details list. It also opens the linked plan and photo-table files and prints
' three photos per page, with odd and even pages laid out as mirror images. The load handler fills
' APhoto once. The paging buttons then move CntPnm by six, and 表示の更新 redraws the screen from it,
' while the PrintPage handler walks PI through the same rows. The print entry points reset PI to
' 1, raise Pg_Flag and set the firstPage/lastPage range before printing, because the page counter
' lives in a Static inside the handler. Paths taken from the data go through ProgramFolderFile
' before any external program is started on them.
Imports System.Xml

Public Class 戸別調査データFrm

    ''' <summary>
    ''' Holds one row per photo node, starting at row 1. Column 1 holds the node's first attribute
    ''' and columns 2 to 11 hold the texts of its child elements in order; column 11 is used as the
    ''' image path. Row 0 and column 0 stay empty, and Load replaces this declared size with ReDim.
    ''' </summary>
    Dim APhoto(100, 100) As String

    ''' <summary>
    ''' After Load, this is the number of photo nodes, which is also the last row PrintPage prints.
    ''' </summary>
    Dim CntI As Integer
    ''' <summary>
    ''' Column cursor used while one row is being filled.
    ''' </summary>
    Dim CntN As Integer
    ''' <summary>
    ''' Row cursor used while filling. It ends at the photo count plus one, which 表示の更新 uses as its
    ''' upper bound for paging.
    ''' </summary>
    Dim CntAP As Integer
    ''' <summary>
    ''' Row shown in the first of the six screen slots; paging keeps it at 1, 7, 13 and so on.
    ''' </summary>
    Dim CntPnm As Integer
    ''' <summary>
    ''' PrintPage advances this after each photo and sets it back to 1 when a job ends.
    ''' </summary>
    Dim PI As Integer '' 印刷中の写真番号

    ''' <summary>
    ''' Requested page range. PrintPage widens it to whole sheets, and a lastPage of 9999 leaves the
    ''' end of the job to the last photo.
    ''' </summary>
    Private firstPage As Integer
    Private lastPage As Integer

    ''''' Ｘｍｌ　データ　
    Dim H_Xml_FN As String = HdataFileName(IndNum1)
    ''' <summary>
    ''' Loaded in Load and kept so Kaoku_Base_info can search it by tag name.
    ''' </summary>
    Dim xmlDoc As System.Xml.XmlDocument = New System.Xml.XmlDocument
    Dim xmlRoot As System.Xml.XmlElement

    Dim HousNo As String  '''''''''    家屋リストの家屋番号
    ''' <summary>
    ''' Folder, plan file name and photo-table file name from Kaoku_Base_info. The toolbar buttons
    ''' join the folder and a file name directly, with no separator added between them.
    ''' </summary>
    Dim Hpath, CadFN, SyaFN As String
    ''' <summary>
    ''' Each print entry point sets this to 1. PrintPage reads it on its first call to reset its
    ''' Static page counter, then clears it.
    ''' </summary>
    Dim Pg_Flag As Integer


    ''' <summary>
    ''' Reads the XML file named by H_Xml_FN, takes the house-level values, fills APhoto from the
    ''' photo list and shows the first six records. A file that cannot be loaded makes
    ''' XmlDocument.Load throw out of this handler.
    ''' </summary>
    Private Sub 戸別調査データFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        xmlDoc.Load(H_Xml_FN)
        xmlRoot = xmlDoc.DocumentElement


        Dim XPlist As XmlNode
        Dim XPnode As XmlNode
        Dim Xcnode As XmlNode
        Dim Xatt As XmlAttribute


        ' The photo list is taken as the root's last child, whatever its tag. The XPnode and
        ' Xcnode values set here are replaced by the loops below.
        XPlist = xmlRoot.LastChild
        XPnode = XPlist.FirstChild
        Xcnode = XPnode.FirstChild

        ' Needs xmlRoot set, so it must run after the document is loaded.
        Kaoku_Base_info()

        ' Counting pass: CntI starts at 1 and gains one per child, so after the minus one it
        ' equals the child count. For example, 8 photo nodes give 9, then 8.
        CntI = 1
        CntN = 1
        CntAP = 1
        For Each XPnode In XPlist.ChildNodes
            CntI = CntI + 1
        Next XPnode
        CntI = CntI - 1
        ' Keeps rows 0..CntI and columns 0..11, leaving room for the attribute plus ten child
        ' texts per node.
        ReDim APhoto(CntI, 11)
        For Each XPnode In XPlist.ChildNodes
            ' Only the first attribute is read, whatever its name.
            Xatt = XPnode.Attributes.Item(0)
            APhoto(CntAP, CntN) = Xatt.Value
            For Each Xcnode In XPnode.ChildNodes
                CntN = CntN + 1
                ' A child element with no content has no FirstChild, so this access throws and the
                ' cell gets an empty string instead.
                Try
                    APhoto(CntAP, CntN) = Xcnode.FirstChild.Value
                Catch ex As Exception
                    APhoto(CntAP, CntN) = ""
                End Try
            Next Xcnode
            ' Next row, with the column reset to 1 so the next node's children again start at
            ' column 2.
            CntAP = CntAP + 1
            CntN = 1
        Next XPnode

        ' Display starts at the first row.
        CntPnm = 1
        表示の更新()

    End Sub
    ''' <summary>
    ''' Reads the house number from the root's 番号 attribute. It then takes the folder, plan-file and
    ''' photo-table-file texts from the first element with each tag anywhere in the document. A
    ''' missing tag leaves its element Nothing, and reading its text then throws.
    ''' </summary>
    Private Sub Kaoku_Base_info()

        HousNo = xmlRoot.GetAttribute("番号")

        Dim Xmlkaoku1 As System.Xml.XmlNodeList
        Dim Xmlkaoku2 As System.Xml.XmlNodeList
        Dim Xmlkaoku3 As System.Xml.XmlNodeList

        Xmlkaoku1 = xmlDoc.GetElementsByTagName("家屋フォルダ")
        Xmlkaoku2 = xmlDoc.GetElementsByTagName("平面図add")
        Xmlkaoku3 = xmlDoc.GetElementsByTagName("写真説明表add")

        Dim Elem1 As System.Xml.XmlElement
        Dim Elem2 As System.Xml.XmlElement
        Dim Elem3 As System.Xml.XmlElement

        Elem1 = Xmlkaoku1(0)
        Elem2 = Xmlkaoku2(0)
        Elem3 = Xmlkaoku3(0)

        ' FirstChild.Value is the element's text when its first child is a text node.
        Hpath = Elem1.FirstChild.Value
        CadFN = Elem2.FirstChild.Value
        SyaFN = Elem3.FirstChild.Value


    End Sub

    ''' <summary>
    ''' Lays out two side-by-side panels, each holding three rows of one picture plus one details
    ''' list. The right panel mirrors the left, with its lists on the right edge. Row height is
    ''' (form height − 25)/3 − 50, so a height of 925 gives 250. Picture width is panel width − 200
    ''' − 70, so a form width of 1230 gives a panel of 600 and pictures of 330. Division results are
    ''' converted to Integer when assigned.
    ''' </summary>
    Private Sub 戸別調査データFrm_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Panel1.Width = Me.Width / 2 - 15
        Panel1.Top = 30
        Panel1.Left = 20

        Panel2.Width = Panel1.Width
        Panel2.Top = Panel1.Top

        PictureBox1.Height = (Me.Height - 25) / 3 - 50

        ListView2.Width = 200
        PictureBox1.Width = Panel1.Width - ListView2.Width - 70

        ListView2.Height = PictureBox1.Height

        PictureBox1.Top = 10
        ListView2.Top = PictureBox1.Top
        ListView2.Left = 20

        PictureBox1.Left = ListView2.Left + ListView2.Width + 20

        ' Each row starts 15 below the one above it.
        PictureBox2.Top = PictureBox1.Location.Y + PictureBox1.Height + 15
        PictureBox2.Left = PictureBox1.Left
        PictureBox2.Width = PictureBox1.Width
        PictureBox2.Height = PictureBox1.Height

        ListView3.Top = PictureBox2.Top
        ListView3.Left = ListView2.Left
        ListView3.Height = ListView2.Height
        ListView3.Width = ListView2.Width

        ' PictureBox2's Y plus PictureBox1's height equals PictureBox2's Y plus its own height,
        ' because all pictures share that height.
        PictureBox3.Top = PictureBox2.Location.Y + PictureBox1.Height + 15
        PictureBox3.Left = PictureBox1.Left
        PictureBox3.Width = PictureBox1.Width
        PictureBox3.Height = PictureBox1.Height

        ListView4.Top = PictureBox3.Top
        ListView4.Left = ListView2.Left
        ListView4.Height = ListView2.Height
        ListView4.Width = ListView2.Width


        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        ListView1.Height = ListView2.Height
        ListView1.Width = ListView2.Width
        PictureBox4.Width = PictureBox1.Width
        PictureBox4.Height = PictureBox1.Height

        ListView1.Top = PictureBox1.Top
        ' The right-hand list sits 30 from the panel's right edge, with its picture 20 to the
        ' list's left.
        ListView1.Left = Panel2.Width - ListView1.Width - 30
        PictureBox4.Top = PictureBox1.Top
        PictureBox4.Left = ListView1.Left - PictureBox4.Width - 20

        ' Right-panel slots from top to bottom are PictureBox4/ListView1, PictureBox5/ListView6
        ' and PictureBox6/ListView5, matching rows CntPnm+3, +4 and +5 in 表示の更新.
        PictureBox5.Top = PictureBox1.Location.Y + PictureBox1.Height + 15
        PictureBox5.Left = PictureBox4.Left
        PictureBox5.Width = PictureBox4.Width
        PictureBox5.Height = PictureBox4.Height
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''


        ListView6.Top = PictureBox5.Top
        ListView6.Left = ListView1.Left
        ListView6.Height = ListView1.Height
        ListView6.Width = ListView1.Width

        PictureBox6.Top = PictureBox2.Location.Y + PictureBox1.Height + 15
        PictureBox6.Left = PictureBox4.Left
        PictureBox6.Width = PictureBox4.Width
        PictureBox6.Height = PictureBox4.Height

        ListView5.Top = PictureBox6.Top
        ListView5.Left = ListView6.Left
        ListView5.Height = ListView1.Height
        ListView5.Width = ListView1.Width

        ' The back button lines up with the left lists, and the next button's right edge lines up
        ' with the right edge of the right lists.
        Button1.Left = ListView2.Left
        Button2.Left = ListView1.Left + ListView1.Width - Button2.Width

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        F4_Start()
    End Sub
    ''' <summary>
    ''' Opens the plan file CadFN in folder Hpath under the program folder. If ProgramFolderFile
    ''' rejects the joined path, nothing happens.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click

        Dim startInfo As System.Diagnostics.ProcessStartInfo

        ''''' 常に、プログラムフォルダーをカレントフォルダーに設定
        Dim dirP As String = System.Windows.Forms.Application.StartupPath

        ' From here on, relative paths in the process resolve against the program folder.
        System.IO.Directory.SetCurrentDirectory(dirP)
        startInfo = New System.Diagnostics.ProcessStartInfo()


        ' GetFullPath inside ProgramFolderFile turns the "/" separators into the platform's own
        ' before the folder test.
        Dim target As String = ProgramFolderFile(dirP & "/" & Hpath & CadFN)
        If target Is Nothing Then
            Exit Sub
        End If
        startInfo.FileName = target

        ' With shell execution, a document path opens in the program registered for its file type
        ' instead of being run directly.
        startInfo.UseShellExecute = True
        System.Diagnostics.Process.Start(startInfo)
    End Sub

    ''' <summary>
    ''' Same steps as ToolStripButton2, but for the photo-table file SyaFN.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click

        Dim startInfo As System.Diagnostics.ProcessStartInfo

        ''''' 常に、プログラムフォルダーをカレントフォルダーに設定
        Dim dirP As String = System.Windows.Forms.Application.StartupPath

        System.IO.Directory.SetCurrentDirectory(dirP)
        startInfo = New System.Diagnostics.ProcessStartInfo()


        Dim target As String = ProgramFolderFile(dirP & "/" & Hpath & SyaFN)
        If target Is Nothing Then
            Exit Sub
        End If
        startInfo.FileName = target

        startInfo.UseShellExecute = True
        System.Diagnostics.Process.Start(startInfo)

    End Sub

    ''' <summary>
    ''' Returns the absolute form of target when it lies inside the program's startup folder,
    ''' otherwise Nothing. GetFullPath collapses "." and ".." before the test. With a startup folder
    ''' of C:\App, "C:\App/data/../a.jpg" becomes C:\App\a.jpg and is returned, while
    ''' "C:\App\..\Other\a.jpg" becomes C:\Other\a.jpg and gives Nothing. Paths GetFullPath cannot
    ''' parse also give Nothing.
    ''' </summary>
    Private Function ProgramFolderFile(ByVal target As String) As String
        Dim sep As Char = System.IO.Path.DirectorySeparatorChar
        Dim full As String
        Dim baseDir As String
        Try
            ' TrimEnd, then one appended separator, makes baseDir end in exactly one. A base of
            ' C:\App\ therefore does not match C:\App2\x.jpg.
            baseDir = System.IO.Path.GetFullPath(System.Windows.Forms.Application.StartupPath).TrimEnd(sep) & sep
            full = System.IO.Path.GetFullPath(target)
        Catch ex As Exception
            Return Nothing
        End Try
        ' The comparison is ordinal and ignores case, so C:\APP\x.jpg also matches a base of
        ' C:\App\.
        If full.StartsWith(baseDir, StringComparison.OrdinalIgnoreCase) Then
            Return full
        End If
        Return Nothing
    End Function

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Prints three photos per page from row PI onward, each beside an info box. Odd pages put the
    ''' photo at x 125 and the box at x 595; even pages put the box at x 70 and the photo at x 225.
    ''' Pstate counts pages across calls. The job ends when PI reaches the last photo or Pstate
    ''' passes lastPage, and both then go back to 1. With 7 photos and all pages, page 1 prints rows
    ''' 1–3, page 2 rows 4–6, page 3 row 7, then stops.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Static keeps the page number between PrintPage calls; its initial 1 is applied only once
        ' for the form instance.
        Static Pstate As Integer = 1

        ' The flag from the entry points clears any count left over from an earlier job.
        If Pg_Flag = 1 Then
            Pstate = 1
            Pg_Flag = 0
        End If

        ' The last row to print is the photo count found in Load.
        Dim LastNo As Integer = CntI

        ' Static, so one pen, font and format serve every page.
        Static Pen1 As New System.Drawing.Pen(System.Drawing.Color.Black)

        Static font1 As New Font("ＭＳ 明朝", 10.5)
        Static format As New StringFormat
        ' Each label is centred on the x passed to DrawString.
        format.Alignment = StringAlignment.Center

        With Pen1
            .Width = 1
            .DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        End With

        '''''
        Dim SXP As Integer
        Dim SYP As Integer

        Dim OXP As Integer
        Dim OYP As Integer
        Dim Xdef, Ydef, YPage As Integer
        Dim wdth As Integer

        ' Every photo is drawn into a fixed 460 x 345 box (4:3), whatever the image's own
        ' proportions.
        SXP = 125
        SYP = 50

        OXP = 225
        OYP = 50

        wdth = 460  ''''' 幅サイズ

        '''画像の元のサイズを変更

        Dim hegt As Integer = wdth * 3 / 4  '''' 高さの縮小率  幅の大きさに合わせる

        Dim KP As Integer

        ''''' 奇数、偶数ページのカウント

        If Pstate < firstPage Then
            ' Jumps to the first requested page, whose first row is (page − 1) * 3 + 1, so page 3
            ' starts at row 7. An even start page is moved back one so that its sheet is printed
            ' from the odd side: a start page of 4 becomes page 3 at row 7.
            Pstate = firstPage
            PI = (firstPage - 1) * 3 + 1
            If firstPage Mod 2 = 0 Then
                firstPage = firstPage - 1
                Pstate = firstPage
                PI = (firstPage - 1) * 3 + 1
            End If
        End If

        ' An odd last page is extended by one so the job ends on an even page; a range of 3–5
        ' prints pages 3 to 6.
        If lastPage Mod 2 = 1 Then
            lastPage = lastPage + 1
        End If

        ' KP is 1 on odd pages and 0 on even ones.
        KP = Pstate Mod 2 '''偶数

        If KP = 1 Then
            ''''''''''''''''''''''   奇数　'''''''''''''''''

            YPage = 0

            ' Odd page: the info box goes on the right.
            Xdef = 595

            Ydef = 50
            Dim img As System.Drawing.Image

            img = System.Drawing.Image.FromFile(APhoto(PI, 11))

            e.Graphics.DrawImage(img, SXP, SYP, wdth, hegt)

            ' The box has three rows 36 high, each a 48-wide label cell and a 100-wide value cell,
            ' followed by a 148 x 115 cell below.
            e.Graphics.DrawRectangle(Pen1, Xdef, Ydef, 48, 36)
            e.Graphics.DrawRectangle(Pen1, Xdef, Ydef + 36, 48, 36)
            e.Graphics.DrawRectangle(Pen1, Xdef, Ydef + 72, 48, 36)
            e.Graphics.DrawRectangle(Pen1, Xdef + 48, Ydef, 100, 36)
            e.Graphics.DrawRectangle(Pen1, Xdef + 48, Ydef + 36, 100, 36)
            e.Graphics.DrawRectangle(Pen1, Xdef + 48, Ydef + 72, 100, 36)

            e.Graphics.DrawRectangle(Pen1, Xdef, Ydef + 108, 148, 115)
            e.Graphics.DrawString("家屋", font1, System.Drawing.Brushes.Black, Xdef + 24, Ydef + 2, format)
            e.Graphics.DrawString("番号", font1, System.Drawing.Brushes.Black, Xdef + 24, Ydef + 18, format)

            e.Graphics.DrawString("撮影", font1, System.Drawing.Brushes.Black, Xdef + 24, Ydef + 2 + 36, format)
            e.Graphics.DrawString("番号", font1, System.Drawing.Brushes.Black, Xdef + 24, Ydef + 18 + 36, format)
            e.Graphics.DrawString("階", font1, System.Drawing.Brushes.Black, Xdef + 24, Ydef + 18 + 72, format)

            ' Values printed: house number, column 1 beside the second label, column 2 beside 階,
            ' column 3 at the top left of the lower cell and column 4 centred in it.
            e.Graphics.DrawString(HousNo, font1, System.Drawing.Brushes.Black, Xdef + 96, Ydef + 18, format)
            e.Graphics.DrawString(APhoto(PI, 1), font1, System.Drawing.Brushes.Black, Xdef + 96, Ydef + 18 + 36, format)
            e.Graphics.DrawString(APhoto(PI, 2), font1, System.Drawing.Brushes.Black, Xdef + 96, Ydef + 18 + 72, format)
            e.Graphics.DrawString(APhoto(PI, 3), font1, System.Drawing.Brushes.Black, Xdef + 4, Ydef + 110)
            e.Graphics.DrawString(APhoto(PI, 4), font1, System.Drawing.Brushes.Black, Xdef + 76, Ydef + 150, format)
            ' The W and L lines appear only when column 5 or 7 has text, each followed by column 6
            ' or 8. Columns 9 and 10 are not printed.
            If APhoto(PI, 5) <> "" Then
                e.Graphics.DrawString("W=" + APhoto(PI, 5) + APhoto(PI, 6), font1, System.Drawing.Brushes.Black, Xdef + 15, Ydef + 190)
            End If
            If APhoto(PI, 7) <> "" Then
                e.Graphics.DrawString("L=" + APhoto(PI, 7) + APhoto(PI, 8), font1, System.Drawing.Brushes.Black, Xdef + 15, Ydef + 205)
            End If

            ' Disposing releases the image, and the lock Image.FromFile holds on its file, as soon
            ' as it is drawn.
            img.Dispose()

            ' Stopping on the last row ends the job partway down the page and leaves PI and Pstate
            ' ready for the next job.
            If PI = LastNo Then
                Pstate = 1
                PI = 1
                e.HasMorePages = False
                Return
            Else
                PI = PI + 1
            End If

            ' The second photo sits 360 below the first. Its box has no house-number row, and
            ' YPage is 36 less than 360, so the box's top row begins at y 410, level with the
            ' image.
            YPage = 324
            img = System.Drawing.Image.FromFile(APhoto(PI, 11))
            e.Graphics.DrawImage(img, SXP, SYP + 360, wdth, hegt)

            e.Graphics.DrawRectangle(Pen1, Xdef, Ydef + YPage + 36, 48, 36)
            e.Graphics.DrawRectangle(Pen1, Xdef, Ydef + YPage + 72, 48, 36)
            e.Graphics.DrawRectangle(Pen1, Xdef + 48, Ydef + YPage + 36, 100, 36)
            e.Graphics.DrawRectangle(Pen1, Xdef + 48, Ydef + YPage + 72, 100, 36)

            e.Graphics.DrawRectangle(Pen1, Xdef, Ydef + YPage + 108, 148, 115)

            e.Graphics.DrawString("撮影", font1, System.Drawing.Brushes.Black, Xdef + 24, Ydef + YPage + 2 + 36, format)
            e.Graphics.DrawString("番号", font1, System.Drawing.Brushes.Black, Xdef + 24, Ydef + YPage + 18 + 36, format)
            e.Graphics.DrawString("階", font1, System.Drawing.Brushes.Black, Xdef + 24, Ydef + YPage + 18 + 72, format)

            e.Graphics.DrawString(APhoto(PI, 1), font1, System.Drawing.Brushes.Black, Xdef + 96, Ydef + YPage + 18 + 36, format)
            e.Graphics.DrawString(APhoto(PI, 2), font1, System.Drawing.Brushes.Black, Xdef + 96, Ydef + YPage + 18 + 72, format)
            e.Graphics.DrawString(APhoto(PI, 3), font1, System.Drawing.Brushes.Black, Xdef + 4, Ydef + YPage + 110)
            e.Graphics.DrawString(APhoto(PI, 4), font1, System.Drawing.Brushes.Black, Xdef + 76, Ydef + YPage + 150, format)
            If APhoto(PI, 5) <> "" Then
                e.Graphics.DrawString("W=" + APhoto(PI, 5) + APhoto(PI, 6), font1, System.Drawing.Brushes.Black, Xdef + 15, Ydef + YPage + 190)
            End If
            If APhoto(PI, 7) <> "" Then
                e.Graphics.DrawString("L=" + APhoto(PI, 7) + APhoto(PI, 8), font1, System.Drawing.Brushes.Black, Xdef + 15, Ydef + YPage + 205)
            End If

            img.Dispose()

            If PI = LastNo Then
                Pstate = 1
                PI = 1
                e.HasMorePages = False
                Return
            Else
                PI = PI + 1
            End If

            ' The third photo sits 720 down, and its box likewise starts at 50 + 684 + 36 = 770,
            ' the image's top.
            YPage = 684
            img = System.Drawing.Image.FromFile(APhoto(PI, 11))
            e.Graphics.DrawImage(img, SXP, SYP + 720, wdth, hegt)

            e.Graphics.DrawRectangle(Pen1, Xdef, Ydef + YPage + 36, 48, 36)
            e.Graphics.DrawRectangle(Pen1, Xdef, Ydef + YPage + 72, 48, 36)
            e.Graphics.DrawRectangle(Pen1, Xdef + 48, Ydef + YPage + 36, 100, 36)
            e.Graphics.DrawRectangle(Pen1, Xdef + 48, Ydef + YPage + 72, 100, 36)

            e.Graphics.DrawRectangle(Pen1, Xdef, Ydef + YPage + 108, 148, 115)

            e.Graphics.DrawString("撮影", font1, System.Drawing.Brushes.Black, Xdef + 24, Ydef + YPage + 2 + 36, format)
            e.Graphics.DrawString("番号", font1, System.Drawing.Brushes.Black, Xdef + 24, Ydef + YPage + 18 + 36, format)
            e.Graphics.DrawString("階", font1, System.Drawing.Brushes.Black, Xdef + 24, Ydef + YPage + 18 + 72, format)

            e.Graphics.DrawString(APhoto(PI, 1), font1, System.Drawing.Brushes.Black, Xdef + 96, Ydef + YPage + 18 + 36, format)
            e.Graphics.DrawString(APhoto(PI, 2), font1, System.Drawing.Brushes.Black, Xdef + 96, Ydef + YPage + 18 + 72, format)
            e.Graphics.DrawString(APhoto(PI, 3), font1, System.Drawing.Brushes.Black, Xdef + 4, Ydef + YPage + 110)
            e.Graphics.DrawString(APhoto(PI, 4), font1, System.Drawing.Brushes.Black, Xdef + 76, Ydef + YPage + 150, format)

            If APhoto(PI, 5) <> "" Then
                e.Graphics.DrawString("W=" + APhoto(PI, 5) + APhoto(PI, 6), font1, System.Drawing.Brushes.Black, Xdef + 15, Ydef + YPage + 190)
            End If
            If APhoto(PI, 7) <> "" Then
                e.Graphics.DrawString("L=" + APhoto(PI, 7) + APhoto(PI, 8), font1, System.Drawing.Brushes.Black, Xdef + 15, Ydef + YPage + 205)
            End If

            img.Dispose()

            If PI = LastNo Then
                Pstate = 1
                PI = 1
                e.HasMorePages = False
                Return
            Else
                PI = PI + 1
            End If

            ' All three slots were filled and rows remain, so another page follows.
            YPage = 0
            e.HasMorePages = True
        ElseIf KP = 0 Then

            ''''''''''''''''''''''''' 偶数     ''''''''''''''''''''

            YPage = 0

            ' Even page: the box moves to the left edge and the photo shifts right to x 225.
            Xdef = 70
            Ydef = 50

            Dim img As System.Drawing.Image
            img = System.Drawing.Image.FromFile(APhoto(PI, 11))
            e.Graphics.DrawImage(img, OXP, OYP, wdth, hegt)

            e.Graphics.DrawRectangle(Pen1, Xdef, Ydef, 48, 36)
            e.Graphics.DrawRectangle(Pen1, Xdef, Ydef + 36, 48, 36)
            e.Graphics.DrawRectangle(Pen1, Xdef, Ydef + 72, 48, 36)
            e.Graphics.DrawRectangle(Pen1, Xdef + 48, Ydef, 100, 36)
            e.Graphics.DrawRectangle(Pen1, Xdef + 48, Ydef + 36, 100, 36)
            e.Graphics.DrawRectangle(Pen1, Xdef + 48, Ydef + 72, 100, 36)

            e.Graphics.DrawRectangle(Pen1, Xdef, Ydef + 108, 148, 115)
            e.Graphics.DrawString("家屋", font1, System.Drawing.Brushes.Black, Xdef + 24, Ydef + 2, format)
            e.Graphics.DrawString("番号", font1, System.Drawing.Brushes.Black, Xdef + 24, Ydef + 18, format)

            e.Graphics.DrawString("撮影", font1, System.Drawing.Brushes.Black, Xdef + 24, Ydef + 2 + 36, format)
            e.Graphics.DrawString("番号", font1, System.Drawing.Brushes.Black, Xdef + 24, Ydef + 18 + 36, format)
            e.Graphics.DrawString("階", font1, System.Drawing.Brushes.Black, Xdef + 24, Ydef + 18 + 72, format)

            e.Graphics.DrawString(HousNo, font1, System.Drawing.Brushes.Black, Xdef + 96, Ydef + 18, format)
            e.Graphics.DrawString(APhoto(PI, 1), font1, System.Drawing.Brushes.Black, Xdef + 96, Ydef + 18 + 36, format)
            e.Graphics.DrawString(APhoto(PI, 2), font1, System.Drawing.Brushes.Black, Xdef + 96, Ydef + 18 + 72, format)
            e.Graphics.DrawString(APhoto(PI, 3), font1, System.Drawing.Brushes.Black, Xdef + 4, Ydef + 110)
            e.Graphics.DrawString(APhoto(PI, 4), font1, System.Drawing.Brushes.Black, Xdef + 76, Ydef + 150, format)
            If APhoto(PI, 5) <> "" Then
                e.Graphics.DrawString("W=" + APhoto(PI, 5) + APhoto(PI, 6), font1, System.Drawing.Brushes.Black, Xdef + 15, Ydef + 190)
            End If
            If APhoto(PI, 7) <> "" Then
                e.Graphics.DrawString("L=" + APhoto(PI, 7) + APhoto(PI, 8), font1, System.Drawing.Brushes.Black, Xdef + 15, Ydef + 205)
            End If

            img.Dispose()

            If PI = LastNo Then
                Pstate = 1
                PI = 1
                e.HasMorePages = False
                Return
            Else
                PI = PI + 1
            End If

            YPage = 324
            img = System.Drawing.Image.FromFile(APhoto(PI, 11))
            e.Graphics.DrawImage(img, OXP, OYP + 360, wdth, hegt)

            e.Graphics.DrawRectangle(Pen1, Xdef, Ydef + YPage + 36, 48, 36)
            e.Graphics.DrawRectangle(Pen1, Xdef, Ydef + YPage + 72, 48, 36)
            e.Graphics.DrawRectangle(Pen1, Xdef + 48, Ydef + YPage + 36, 100, 36)
            e.Graphics.DrawRectangle(Pen1, Xdef + 48, Ydef + YPage + 72, 100, 36)

            e.Graphics.DrawRectangle(Pen1, Xdef, Ydef + YPage + 108, 148, 115)

            e.Graphics.DrawString("撮影", font1, System.Drawing.Brushes.Black, Xdef + 24, Ydef + YPage + 2 + 36, format)
            e.Graphics.DrawString("番号", font1, System.Drawing.Brushes.Black, Xdef + 24, Ydef + YPage + 18 + 36, format)
            e.Graphics.DrawString("階", font1, System.Drawing.Brushes.Black, Xdef + 24, Ydef + YPage + 18 + 72, format)

            e.Graphics.DrawString(APhoto(PI, 1), font1, System.Drawing.Brushes.Black, Xdef + 96, Ydef + YPage + 18 + 36, format)
            e.Graphics.DrawString(APhoto(PI, 2), font1, System.Drawing.Brushes.Black, Xdef + 96, Ydef + YPage + 18 + 72, format)
            e.Graphics.DrawString(APhoto(PI, 3), font1, System.Drawing.Brushes.Black, Xdef + 4, Ydef + YPage + 110)
            e.Graphics.DrawString(APhoto(PI, 4), font1, System.Drawing.Brushes.Black, Xdef + 76, Ydef + YPage + 150, format)
            If APhoto(PI, 5) <> "" Then
                e.Graphics.DrawString("W=" + APhoto(PI, 5) + APhoto(PI, 6), font1, System.Drawing.Brushes.Black, Xdef + 15, Ydef + YPage + 190)
            End If
            If APhoto(PI, 7) <> "" Then
                e.Graphics.DrawString("L=" + APhoto(PI, 7) + APhoto(PI, 8), font1, System.Drawing.Brushes.Black, Xdef + 15, Ydef + YPage + 205)
            End If

            img.Dispose()

            If PI = LastNo Then
                Pstate = 1
                PI = 1
                e.HasMorePages = False
                Return
            Else
                PI = PI + 1
            End If

            YPage = 684
            img = System.Drawing.Image.FromFile(APhoto(PI, 11))
            e.Graphics.DrawImage(img, OXP, OYP + 720, wdth, hegt)

            e.Graphics.DrawRectangle(Pen1, Xdef, Ydef + YPage + 36, 48, 36)
            e.Graphics.DrawRectangle(Pen1, Xdef, Ydef + YPage + 72, 48, 36)
            e.Graphics.DrawRectangle(Pen1, Xdef + 48, Ydef + YPage + 36, 100, 36)
            e.Graphics.DrawRectangle(Pen1, Xdef + 48, Ydef + YPage + 72, 100, 36)

            e.Graphics.DrawRectangle(Pen1, Xdef, Ydef + YPage + 108, 148, 115)

            e.Graphics.DrawString("撮影", font1, System.Drawing.Brushes.Black, Xdef + 24, Ydef + YPage + 2 + 36, format)
            e.Graphics.DrawString("番号", font1, System.Drawing.Brushes.Black, Xdef + 24, Ydef + YPage + 18 + 36, format)
            e.Graphics.DrawString("階", font1, System.Drawing.Brushes.Black, Xdef + 24, Ydef + YPage + 18 + 72, format)

            e.Graphics.DrawString(APhoto(PI, 1), font1, System.Drawing.Brushes.Black, Xdef + 96, Ydef + YPage + 18 + 36, format)
            e.Graphics.DrawString(APhoto(PI, 2), font1, System.Drawing.Brushes.Black, Xdef + 96, Ydef + YPage + 18 + 72, format)
            e.Graphics.DrawString(APhoto(PI, 3), font1, System.Drawing.Brushes.Black, Xdef + 4, Ydef + YPage + 110)
            e.Graphics.DrawString(APhoto(PI, 4), font1, System.Drawing.Brushes.Black, Xdef + 76, Ydef + YPage + 150, format)
            If APhoto(PI, 5) <> "" Then
                e.Graphics.DrawString("W=" + APhoto(PI, 5) + APhoto(PI, 6), font1, System.Drawing.Brushes.Black, Xdef + 15, Ydef + YPage + 190)
            End If
            If APhoto(PI, 7) <> "" Then
                e.Graphics.DrawString("L=" + APhoto(PI, 7) + APhoto(PI, 8), font1, System.Drawing.Brushes.Black, Xdef + 15, Ydef + YPage + 205)
            End If

            img.Dispose()

            If PI = LastNo Then
                Pstate = 1
                PI = 1
                e.HasMorePages = False
                Return
            Else
                PI = PI + 1
            End If

            YPage = 0
            e.HasMorePages = True

        End If

        ' Moves to the next page. Passing lastPage ends the job; with lastPage at 9999 the end
        ' comes from the last row instead.
        Pstate = Pstate + 1
        If Pstate > lastPage Then
            Pstate = 1
            PI = 1
            e.HasMorePages = False
            Return
        End If
    End Sub

    ''' <summary>
    ''' Shows the page setup dialog bound to PrintDocument1 and sets PI back to the first row.
    ''' </summary>
    Public Sub PageSet()
        PI = 1
        PageSetupDialog1.PageSettings = New System.Drawing.Printing.PageSettings
        PageSetupDialog1.Document = PrintDocument1

        PageSetupDialog1.ShowDialog()  'ページ設定ダイアログ表示

    End Sub

    ''' <summary>
    ''' Asks for a printer and range, then prints; cancelling prints nothing. The whole document
    ''' maps to pages 1 to 9999, so the last photo sets the end, and a chosen range is widened to
    ''' whole sheets by PrintPage. An exception from Print shows a message instead of propagating.
    ''' </summary>
    Public Sub PrintOut()
        ''''''''''''''''''''''''''''''''''   2連印刷　縦　印刷 （1-12ページ） ''''''''''''''''''''''''''''
        PI = 1
        ' Makes PrintPage restart its page counter at 1.
        Pg_Flag = 1

        PrintDialog1.Document = PrintDocument1
        PrintDialog1.AllowSomePages = True
        PrintDialog1.AllowPrintToFile = False
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If PrintDialog1.PrinterSettings.PrintRange = System.Drawing.Printing.PrintRange.SomePages Then
                firstPage = PrintDialog1.PrinterSettings.FromPage
                lastPage = PrintDialog1.PrinterSettings.ToPage
            Else    '' 全部
                firstPage = 1
                ' 9999 serves only as an upper bound above any real page count.
                lastPage = 9999
            End If
            Try
                PrintDocument1.Print()
            Catch ex As Exception
                MessageBox.Show("印刷できません")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Previews every page in a maximized window, two pages side by side, so the mirrored odd and
    ''' even layouts show together. After the dialog closes, the earlier controller is put back and
    ''' the range is set to 0 until the next entry point sets it again.
    ''' </summary>
    Public Sub PrintPre()

        PI = 1
        Pg_Flag = 1
        firstPage = 1
        lastPage = 9999

        Dim pc As System.Drawing.Printing.PrintController = PrintDocument1.PrintController
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.WindowState = FormWindowState.Maximized
        PrintPreviewDialog1.PrintPreviewControl.Columns = 2
        PrintPreviewDialog1.PrintPreviewControl.Rows = 1
        PrintPreviewDialog1.ShowDialog()
        PrintDocument1.PrintController = pc
        firstPage = 0
        lastPage = 0
    End Sub

    ''' <summary>
    ''' Menu command that takes the same steps as PrintPre.
    ''' </summary>
    Private Sub 印刷プレビューToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 印刷プレビューToolStripMenuItem.Click
        PI = 1
        Pg_Flag = 1
        firstPage = 1
        lastPage = 9999
        ' The preview leaves its own controller on the document; the old one is put back after it.
        Dim pc As System.Drawing.Printing.PrintController = PrintDocument1.PrintController
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.PrintPreviewControl.Columns = 2
        PrintPreviewDialog1.PrintPreviewControl.Rows = 1
        PrintPreviewDialog1.WindowState = FormWindowState.Maximized
        PrintPreviewDialog1.ShowDialog()
        PrintDocument1.PrintController = pc
        firstPage = 0
        lastPage = 0

    End Sub

    ''' <summary>
    ''' Same as PrintOut, but first asks the user to switch the printer to two-sided printing, which
    ''' the mirrored odd and even layouts rely on.
    ''' </summary>
    Private Sub 印刷ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 印刷ToolStripMenuItem.Click


        MessageBox.Show("プリンターの設定を両面印刷にしてください。", "プリンタの設定")

        PI = 1
        Pg_Flag = 1

        PrintDialog1.Document = PrintDocument1
        PrintDialog1.AllowSomePages = True
        PrintDialog1.AllowPrintToFile = False
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If PrintDialog1.PrinterSettings.PrintRange = System.Drawing.Printing.PrintRange.SomePages Then
                firstPage = PrintDialog1.PrinterSettings.FromPage
                lastPage = PrintDialog1.PrinterSettings.ToPage
            Else    '' 全部
                firstPage = 1
                lastPage = 9999
            End If
            Try
                PrintDocument1.Print()
            Catch ex As Exception
                MessageBox.Show("印刷できません")
            End Try
        End If

    End Sub


    ''' <summary>
    ''' Goes back six photos; 表示の更新 undoes a step that lands below row 1.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CntPnm = CntPnm - 6
        表示の更新()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        CntPnm = CntPnm + 6
        表示の更新()
    End Sub
    ''' <summary>
    ''' Fills the six slots with rows CntPnm to CntPnm+5. A CntPnm at or below 0 becomes 1 and
    ''' returns without redrawing. A CntPnm at or above CntAP (photo count + 1) steps back six and
    ''' returns: with 8 photos CntAP is 9, so next from 7 gives 13 and falls back to 7. Each slot
    ''' has its own Try, so a row past CntI or an unreadable image empties only that slot's list and
    ''' picture.
    ''' </summary>
    Private Sub 表示の更新()
        If CntPnm <= 0 Then
            CntPnm = 1
            Exit Sub
        ElseIf CntPnm >= CntAP Then
            CntPnm = CntPnm - 6
            Exit Sub
        End If
        ' The six photos paged away from are released before the new ones are read.
        For Each pic As PictureBox In New PictureBox() {PictureBox1, PictureBox2, PictureBox3, PictureBox4, PictureBox5, PictureBox6}
            If pic.Image IsNot Nothing Then pic.Image.Dispose()
        Next
        ListView2.Items.Clear()
        ListView3.Items.Clear()
        ListView4.Items.Clear()
        ListView1.Items.Clear()
        ListView6.Items.Clear()
        ListView5.Items.Clear()
        Try
            ' Seven lines per slot: photo number (column 1), location (columns 2+3), content (4),
            ' W (5+6), L (7+8) and two remarks (9, 10). The second Add argument is an image index
            ' into the list's image list.
            ListView2.Items.Add("写真番号", 0)
            ListView2.Items(0).SubItems.Add(APhoto(CntPnm, 1))
            ListView2.Items.Add("場所", 1)
            ListView2.Items(1).SubItems.Add(APhoto(CntPnm, 2) + APhoto(CntPnm, 3))
            ListView2.Items.Add("撮影内容", 0)
            ListView2.Items(2).SubItems.Add(APhoto(CntPnm, 4))
            ListView2.Items.Add("測定値W", 0)
            ListView2.Items(3).SubItems.Add(APhoto(CntPnm, 5) + APhoto(CntPnm, 6))
            ListView2.Items.Add("測定値L", 0)
            ListView2.Items(4).SubItems.Add(APhoto(CntPnm, 7) + APhoto(CntPnm, 8))

            ListView2.Items.Add("備考1", 0)
            ListView2.Items(5).SubItems.Add(APhoto(CntPnm, 9))
            ListView2.Items.Add("備考2", 0)
            ListView2.Items(6).SubItems.Add(APhoto(CntPnm, 10))

            ' Column 11 is loaded as given, so a relative path resolves against the current
            ' directory. A missing file lands in the Catch.
            PictureBox1.Image = Image.FromFile(APhoto(CntPnm, 11))
        Catch ex As Exception
            ListView2.Items.Clear()
            PictureBox1.Image = Nothing
        End Try
        Try

            ' The next five slots repeat the same steps for rows CntPnm+1 to CntPnm+5.
            ListView3.Items.Add("写真番号", 0)
            ListView3.Items(0).SubItems.Add(APhoto(CntPnm + 1, 1))
            ListView3.Items.Add("場所", 1)
            ListView3.Items(1).SubItems.Add(APhoto(CntPnm + 1, 2) + APhoto(CntPnm + 1, 3))
            ListView3.Items.Add("撮影内容", 0)
            ListView3.Items(2).SubItems.Add(APhoto(CntPnm + 1, 4))
            ListView3.Items.Add("測定値W", 0)
            ListView3.Items(3).SubItems.Add(APhoto(CntPnm + 1, 5) + APhoto(CntPnm + 1, 6))
            ListView3.Items.Add("測定値L", 0)
            ListView3.Items(4).SubItems.Add(APhoto(CntPnm + 1, 7) + APhoto(CntPnm + 1, 8))

            ListView3.Items.Add("備考1", 0)
            ListView3.Items(5).SubItems.Add(APhoto(CntPnm + 1, 9))
            ListView3.Items.Add("備考2", 0)
            ListView3.Items(6).SubItems.Add(APhoto(CntPnm + 1, 10))
            PictureBox2.Image = Image.FromFile(APhoto(CntPnm + 1, 11))
        Catch ex As Exception
            ListView3.Items.Clear()
            PictureBox2.Image = Nothing
        End Try

        Try


            ListView4.Items.Add("写真番号", 0)
            ListView4.Items(0).SubItems.Add(APhoto(CntPnm + 2, 1))
            ListView4.Items.Add("場所", 1)
            ListView4.Items(1).SubItems.Add(APhoto(CntPnm + 2, 2) + APhoto(CntPnm + 2, 3))
            ListView4.Items.Add("撮影内容", 0)
            ListView4.Items(2).SubItems.Add(APhoto(CntPnm + 2, 4))
            ListView4.Items.Add("測定値W", 0)
            ListView4.Items(3).SubItems.Add(APhoto(CntPnm + 2, 5) + APhoto(CntPnm + 2, 6))
            ListView4.Items.Add("測定値L", 0)
            ListView4.Items(4).SubItems.Add(APhoto(CntPnm + 2, 7) + APhoto(CntPnm + 2, 8))

            ListView4.Items.Add("備考1", 0)
            ListView4.Items(5).SubItems.Add(APhoto(CntPnm + 2, 9))
            ListView4.Items.Add("備考2", 0)
            ListView4.Items(6).SubItems.Add(APhoto(CntPnm + 2, 10))
            PictureBox3.Image = Image.FromFile(APhoto(CntPnm + 2, 11))

        Catch ex As Exception
            ListView4.Items.Clear()
            PictureBox3.Image = Nothing
        End Try
        Try

            ListView1.Items.Add("写真番号", 0)
            ListView1.Items(0).SubItems.Add(APhoto(CntPnm + 3, 1))
            ListView1.Items.Add("場所", 1)
            ListView1.Items(1).SubItems.Add(APhoto(CntPnm + 3, 2) + APhoto(CntPnm + 3, 3))
            ListView1.Items.Add("撮影内容", 0)
            ListView1.Items(2).SubItems.Add(APhoto(CntPnm + 3, 4))
            ListView1.Items.Add("測定値W", 0)
            ListView1.Items(3).SubItems.Add(APhoto(CntPnm + 3, 5) + APhoto(CntPnm + 3, 6))
            ListView1.Items.Add("測定値L", 0)
            ListView1.Items(4).SubItems.Add(APhoto(CntPnm + 3, 7) + APhoto(CntPnm + 3, 8))

            ListView1.Items.Add("備考1", 0)
            ListView1.Items(5).SubItems.Add(APhoto(CntPnm + 3, 9))
            ListView1.Items.Add("備考2", 0)
            ListView1.Items(6).SubItems.Add(APhoto(CntPnm + 3, 10))
            PictureBox4.Image = Image.FromFile(APhoto(CntPnm + 3, 11))
        Catch ex As Exception
            ListView1.Items.Clear()
            PictureBox4.Image = Nothing
        End Try
        Try

            ListView6.Items.Add("写真番号", 0)
            ListView6.Items(0).SubItems.Add(APhoto(CntPnm + 4, 1))
            ListView6.Items.Add("場所", 1)
            ListView6.Items(1).SubItems.Add(APhoto(CntPnm + 4, 2) + APhoto(CntPnm + 4, 3))
            ListView6.Items.Add("撮影内容", 0)
            ListView6.Items(2).SubItems.Add(APhoto(CntPnm + 4, 4))
            ListView6.Items.Add("測定値W", 0)
            ListView6.Items(3).SubItems.Add(APhoto(CntPnm + 4, 5) + APhoto(CntPnm + 4, 6))
            ListView6.Items.Add("測定値L", 0)
            ListView6.Items(4).SubItems.Add(APhoto(CntPnm + 4, 7) + APhoto(CntPnm + 4, 8))

            ListView6.Items.Add("備考1", 0)
            ListView6.Items(5).SubItems.Add(APhoto(CntPnm + 4, 9))
            ListView6.Items.Add("備考2", 0)
            ListView6.Items(6).SubItems.Add(APhoto(CntPnm + 4, 10))
            PictureBox5.Image = Image.FromFile(APhoto(CntPnm + 4, 11))
        Catch ex As Exception
            ListView6.Items.Clear()
            PictureBox5.Image = Nothing
        End Try
        Try

            ListView5.Items.Add("写真番号", 0)
            ListView5.Items(0).SubItems.Add(APhoto(CntPnm + 5, 1))
            ListView5.Items.Add("場所", 1)
            ListView5.Items(1).SubItems.Add(APhoto(CntPnm + 5, 2) + APhoto(CntPnm + 5, 3))
            ListView5.Items.Add("撮影内容", 0)
            ListView5.Items(2).SubItems.Add(APhoto(CntPnm + 5, 4))
            ListView5.Items.Add("測定値W", 0)
            ListView5.Items(3).SubItems.Add(APhoto(CntPnm + 5, 5) + APhoto(CntPnm + 5, 6))
            ListView5.Items.Add("測定値L", 0)
            ListView5.Items(4).SubItems.Add(APhoto(CntPnm + 5, 7) + APhoto(CntPnm + 5, 8))

            ListView5.Items.Add("備考1", 0)
            ListView5.Items(5).SubItems.Add(APhoto(CntPnm + 5, 9))
            ListView5.Items.Add("備考2", 0)
            ListView5.Items(6).SubItems.Add(APhoto(CntPnm + 5, 10))
            PictureBox6.Image = Image.FromFile(APhoto(CntPnm + 5, 11))
            'PictureBoxに表示する
        Catch ex As Exception
            ListView5.Items.Clear()
            PictureBox6.Image = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Opens slot 1's image in an external program. The path is the startup folder + "\" + column
    ''' 11, with "/" turned into "\", and must pass ProgramFolderFile. Any exception is ignored,
    ''' such as the one from a slot whose row is past CntI.
    ''' </summary>
    Private Sub PictureBox1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.DoubleClick
        ''''''''''''   写真表示

        Try

            Dim picF As String = System.Windows.Forms.Application.StartupPath & "\" & APhoto(CntPnm, 11)

            Dim target As String = ProgramFolderFile(Replace(picF, "/", "\"))
            If target Is Nothing Then
                Exit Sub
            End If
            System.Diagnostics.Process.Start(target)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same as slot 1, for row CntPnm+1.
    ''' </summary>
    Private Sub PictureBox2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.DoubleClick

        ''''''''''''   写真表示

        Try

            Dim picF As String = System.Windows.Forms.Application.StartupPath & "\" & APhoto(CntPnm + 1, 11)

            Dim target As String = ProgramFolderFile(Replace(picF, "/", "\"))
            If target Is Nothing Then
                Exit Sub
            End If
            System.Diagnostics.Process.Start(target)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same as slot 1, for row CntPnm+2.
    ''' </summary>
    Private Sub PictureBox3_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.DoubleClick
        Try

            Dim picF As String = System.Windows.Forms.Application.StartupPath & "\" & APhoto(CntPnm + 2, 11)

            Dim target As String = ProgramFolderFile(Replace(picF, "/", "\"))
            If target Is Nothing Then
                Exit Sub
            End If
            System.Diagnostics.Process.Start(target)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same as slot 1, for row CntPnm+3.
    ''' </summary>
    Private Sub PictureBox4_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.DoubleClick
        Try

            Dim picF As String = System.Windows.Forms.Application.StartupPath & "\" & APhoto(CntPnm + 3, 11)

            Dim target As String = ProgramFolderFile(Replace(picF, "/", "\"))
            If target Is Nothing Then
                Exit Sub
            End If
            System.Diagnostics.Process.Start(target)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same as slot 1, for row CntPnm+4.
    ''' </summary>
    Private Sub PictureBox5_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.DoubleClick
        Try

            Dim picF As String = System.Windows.Forms.Application.StartupPath & "\" & APhoto(CntPnm + 4, 11)

            Dim target As String = ProgramFolderFile(Replace(picF, "/", "\"))
            If target Is Nothing Then
                Exit Sub
            End If
            System.Diagnostics.Process.Start(target)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same as slot 1, for row CntPnm+5.
    ''' </summary>
    Private Sub PictureBox6_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.DoubleClick
        Try
            Dim picF As String = System.Windows.Forms.Application.StartupPath & "\" & APhoto(CntPnm + 5, 11)

            Dim target As String = ProgramFolderFile(Replace(picF, "/", "\"))
            If target Is Nothing Then
                Exit Sub
            End If
            System.Diagnostics.Process.Start(target)
        Catch ex As Exception

        End Try
    End Sub

End Class

''' <summary>
''' Checks what the main window shows for the sample house: six photo slots, each a PictureBox
''' paired with a ListView of details, paged six at a time. The house information window and the end
''' button are checked too. Slots reads the slots in display order, and Shown ties each slot's list
''' to its picture: an empty list must come with no image, and a filled one with an image.
''' </summary>
Public Class ViewerTests

    ''' <summary>The photo number shown in a slot, or Nothing for an empty slot.</summary>
    Private Shared Function Shown(ByVal list As ListView, ByVal picture As PictureBox) As String
        If list.Items.Count = 0 Then
            Assert.Null(picture.Image)
            Return Nothing
        End If
        Assert.NotNull(picture.Image)
        ' The photo number is the second column of row 0, as the first detail row 写真番号=1 shows.
        Return list.Items(0).SubItems(1).Text
    End Function

    Private Shared Function Slots(ByVal frm As 戸別調査データFrm) As String()
        ' The pairs are not in control-number order: slot 4 is ListView1 with PictureBox4, and
        ' slots 5 and 6 use ListView6 and ListView5.
        Return New String() {Shown(frm.ListView2, frm.PictureBox1), Shown(frm.ListView3, frm.PictureBox2),
                             Shown(frm.ListView4, frm.PictureBox3), Shown(frm.ListView1, frm.PictureBox4),
                             Shown(frm.ListView6, frm.PictureBox5), Shown(frm.ListView5, frm.PictureBox6)}
    End Function

    <Fact>
    Public Sub OpeningTheSampleShowsItsFirstSixPhotosWithTheirDetails()
        Dim frm = OpenHouse(SampleHouse)
        Try
            Assert.Equal(New String() {"1", "2", "3", "4", "5", "6"}, Slots(frm))
            Dim details = frm.ListView2.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & "=" & i.SubItems(1).Text)
            Assert.Equal(New String() {"写真番号=1", "場所=1階居間", "撮影内容=壁のひび割れ", "測定値W=0.3mm",
                                       "測定値L=450mm", "備考1=北面", "備考2="}, details)
            ' ListView5 is slot 6, so its fourth row is photo 6's W value; its fifth row, L, is
            ' expected empty.
            Assert.Equal("測定値W=2.5mm", frm.ListView5.Items(3).Text & "=" & frm.ListView5.Items(3).SubItems(1).Text)
            Assert.Equal("", frm.ListView5.Items(4).SubItems(1).Text)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PagingStepsBySixAndKeepsTheCurrentSixAtEitherEnd()
        Dim frm = OpenHouse(SampleHouse)
        Try
            frm.Button2.PerformClick()
            ' The second six shows 7 and 8 with empty slots; a further Next at the end leaves them
            ' as they are.
            Assert.Equal(New String() {"7", "8", Nothing, Nothing, Nothing, Nothing}, Slots(frm))
            frm.Button2.PerformClick()
            Assert.Equal(New String() {"7", "8", Nothing, Nothing, Nothing, Nothing}, Slots(frm))
            frm.Button1.PerformClick()
            Assert.Equal(New String() {"1", "2", "3", "4", "5", "6"}, Slots(frm))
            frm.Button1.PerformClick()
            Assert.Equal(New String() {"1", "2", "3", "4", "5", "6"}, Slots(frm))
            ' Going forward again from the start shows 7, so stopping at either end did not shift
            ' the position.
            frm.Button2.PerformClick()
            Assert.Equal("7", Shown(frm.ListView2, frm.PictureBox1))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub HouseInformationListsTheNumberAndTheInformationButNotThePhotos()
        Dim frm = OpenHouse(SampleHouse)
        Try
            frm.ToolStripButton1.PerformClick()
            Application.DoEvents()
            ' Single fails if the button opened no information window or more than one.
            Dim info = Application.OpenForms.OfType(Of 家屋情報Frm).Single()
            Dim rows = info.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & "=" & i.SubItems(1).Text).ToArray()
            info.Close()
            ' The list ends at 写真説明表add because the last child, the photo list, is left out.
            Assert.Equal(New String() {"番号=A-101", "所在地=東京都千代田区一丁目1番1号", "所有者=山田 太郎", "構造=木造2階建",
                                       "調査日=2026-11-20", "家屋フォルダ=sample/house1/", "平面図add=plan.dwg",
                                       "写真説明表add=table.xls"}, rows)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub EndClosesTheWindow()
        Dim frm = OpenHouse(SampleHouse)
        ' The form is expected to be disposed, not just hidden, straight after the click, with no
        ' message pumping.
        frm.ToolStripButton5.PerformClick()
        Assert.True(frm.IsDisposed)
    End Sub

End Class

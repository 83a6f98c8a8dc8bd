' Joins the tests to the program as Sub Main does: the house data file in HdataFileName,
' IndNum1 at the first file, the program folder current, then the window shown.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Harness

    ''' <summary>The program folder: the test output, where the build copies the sample.</summary>
    Public ReadOnly Property ProgramFolder As String
        Get
            Return Application.StartupPath
        End Get
    End Property

    ''' <summary>The sample house that ships with the program.</summary>
    Public ReadOnly Property SampleHouse As String
        Get
            Return Path.Combine(ProgramFolder, "sample/house1.xml")
        End Get
    End Property

    Public Function OpenHouse(ByVal file As String) As 戸別調査データFrm
        Directory.SetCurrentDirectory(ProgramFolder)
        HdataFileName = New String() {file}
        IndNum1 = 0
        Dim frm As New 戸別調査データFrm
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>
    ''' Runs start and answers, in turn, each window that it opens (a dialog or a message box)
    ''' with the next of answers.
    ''' </summary>
    Public Sub Answering(ByVal start As Action, ByVal ParamArray answers() As Action(Of Form))
        Dim known As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim n As Integer = 0
        Dim failure As Exception = Nothing
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If f.Visible AndAlso f.Modal AndAlso Not known.Contains(f) Then
                        known.Add(f)
                        Try
                            answers(n)(f)
                        Catch ex As Exception
                            failure = ex
                            f.Close()
                        End Try
                        n += 1
                        If n = answers.Length Then t.Stop()
                        Exit For
                    End If
                Next
            End Sub
        t.Start()
        start()
        t.Stop()
        If failure IsNot Nothing Then Throw failure
        Assert.Equal(answers.Length, n)
    End Sub

    ''' <summary>The text of a message box.</summary>
    Public Function MessageText(ByVal box As Form) As String
        Return box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
    End Function

    Public Function Find(Of T As Control)(ByVal parent As Control, ByVal text As String) As T
        For Each c As Control In parent.Controls
            If TypeOf c Is T AndAlso c.Text = text Then Return c
            Dim inner As T = Find(Of T)(c, text)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    ''' <summary>Answers the print dialog: every page, or the pages first to last.</summary>
    Public Function PrintPages(Optional ByVal first As Integer = 0, Optional ByVal last As Integer = 0) As Action(Of Form)
        Return Sub(dialog)
                   If first > 0 Then
                       Dim range As GroupBox = Find(Of GroupBox)(dialog, "Print range")
                       Find(Of RadioButton)(range, "Pa&ges").Checked = True
                       Dim boxes = range.Controls.OfType(Of TextBox)().ToArray()
                       boxes(0).Text = first.ToString()
                       boxes(1).Text = last.ToString()
                   End If
                   Find(Of Button)(dialog, "OK").PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Writes a house data file into the program folder, its photos given by their files
    ''' (relative to the program folder), and returns its full path.
    ''' </summary>
    Public Function WriteHouse(ByVal name As String, ByVal folder As String, ByVal photos() As String) As String
        Dim xml As New Text.StringBuilder
        xml.Append("<家屋 番号=""T-1""><所在地>テスト</所在地>")
        xml.Append("<家屋フォルダ>" & folder & "</家屋フォルダ><平面図add>plan.dwg</平面図add><写真説明表add>table.xls</写真説明表add><写真一覧>")
        For i As Integer = 1 To photos.Length
            xml.Append("<写真 番号=""" & i & """><階>1階</階><場所>居間</場所><撮影内容>壁</撮影内容><W/><W単位/><L/><L単位/><備考1/><備考2/>")
            xml.Append("<ファイル>" & photos(i - 1) & "</ファイル></写真>")
        Next
        xml.Append("</写真一覧></家屋>")
        Dim path As String = System.IO.Path.Combine(ProgramFolder, name)
        File.WriteAllText(path, xml.ToString())
        Return path
    End Function

    ''' <summary>Photo files of plain colours, one for each photo, in the program folder.</summary>
    Public Function ColourPhotos(ByVal folder As String, ByVal count As Integer) As String()
        Directory.CreateDirectory(System.IO.Path.Combine(ProgramFolder, folder))
        Dim files(count - 1) As String
        For i As Integer = 1 To count
            files(i - 1) = folder & i & ".png"
            Using bmp As New Bitmap(64, 48)
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(Color.FromArgb(i * 10, 255 - i * 10, (i * 70) Mod 256))
                End Using
                bmp.Save(System.IO.Path.Combine(ProgramFolder, files(i - 1)))
            End Using
        Next
        Return files
    End Function

End Module

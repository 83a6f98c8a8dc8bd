''' <summary>
''' Checks that the main window's toolbar buttons and photo double-clicks start the house's files.
''' Small shell scripts are put where those files would be, and each leaves a marker when it runs. A
''' started script touches a .started file beside itself, and Started polls for that marker. The
''' house folder comes from the 家屋フォルダ element that WriteHouse writes, and the scripts rely on sh
''' and chmod.
''' </summary>
Public Class OpenFileTests

    ''' <summary>
    ''' Puts a small executable script at file (relative to the program folder), in the place of a
    ''' document, that records its start in file.started; returns its full path.
    ''' </summary>
    Private Shared Function Script(ByVal file As String) As String
        ' GetFullPath resolves "..", so the outside case gets a real path beyond the program
        ' folder.
        Dim full As String = Path.GetFullPath(Path.Combine(ProgramFolder, file))
        Directory.CreateDirectory(Path.GetDirectoryName(full))
        IO.File.WriteAllText(full, "#!/bin/sh" & vbLf & "touch ""$0.started""" & vbLf)
        Diagnostics.Process.Start("chmod", "+x """ & full & """").WaitForExit()
        ' Removing an earlier marker keeps a previous run from counting as a start.
        IO.File.Delete(full & ".started")
        Return full
    End Function

    ''' <summary>
    ''' Polls every 100 ms until the marker appears or the seconds pass. With 0 it still checks
    ''' once, since the loop checks before it tests the deadline.
    ''' </summary>
    Private Shared Function Started(ByVal full As String, Optional ByVal seconds As Integer = 5) As Boolean
        Dim until As Date = Now.AddSeconds(seconds)
        Do
            If IO.File.Exists(full & ".started") Then Return True
            Threading.Thread.Sleep(100)
        Loop While Now < until
        Return False
    End Function

    Private Shared Function House(ByVal name As String, ByVal folder As String) As 戸別調査データFrm
        Return OpenHouse(WriteHouse(name, folder, {"sample/house1/photos/1.png"}))
    End Function

    <Fact>
    Public Sub PlanDrawingStartsTheFileInTheHousesFolder()
        Dim plan = Script("openhouse/plan.dwg")
        Dim frm = House("open.xml", "openhouse/")
        frm.ToolStripButton2.PerformClick()
        frm.Close()
        Assert.True(Started(plan))
    End Sub

    <Fact>
    Public Sub AHouseFolderOutsideTheProgramFolderStartsNothing()
        ' The folder ../outside/ lies one level above the program folder; three seconds without a
        ' marker counts as nothing started.
        Dim plan = Script("../outside/plan.dwg")
        Dim frm = House("outside.xml", "../outside/")
        frm.ToolStripButton2.PerformClick()
        frm.Close()
        Assert.False(Started(plan, 3))
    End Sub

    <Fact>
    Public Sub DescriptionTableStartsTheFileInTheHousesFolder()
        Dim table = Script("openhouse/table.xls")
        Dim frm = House("open.xml", "openhouse/")
        frm.ToolStripButton3.PerformClick()
        frm.Close()
        Assert.True(Started(table))
    End Sub

    <Fact>
    Public Sub DoubleClickStartsTheFileOfThePhotoInThatSlot()
        Dim photos = Enumerable.Range(1, 8).Select(Function(i) "openhouse/photos/" & i & ".png").ToArray()
        Dim scripts = photos.Select(AddressOf Script).ToArray()
        Dim frm = OpenHouse(WriteHouse("photos.xml", "openhouse/", photos))
        ' OnDoubleClick is protected, so reflection is used to raise DoubleClick as a real
        ' double-click would.
        Dim doubleClick = GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' Paging on shows photos 7 and 8, so PictureBox2 holds photo 8 (scripts(7)) and
        ' PictureBox3 holds none.
        frm.Button2.PerformClick()
        doubleClick.Invoke(frm.PictureBox2, {EventArgs.Empty})
        Assert.True(Started(scripts(7)))
        ' Zero-second checks confirm that no other photo's script ran.
        Assert.Equal({scripts(7)}, scripts.Where(Function(s) Started(s, 0)))
        ' The third slot is past the last photo.
        IO.File.Delete(scripts(7) & ".started")
        doubleClick.Invoke(frm.PictureBox3, {EventArgs.Empty})
        frm.Close()
        ' Waits before the last check so that a script started late still has time to leave its
        ' marker.
        Threading.Thread.Sleep(3000)
        Assert.Empty(scripts.Where(Function(s) Started(s, 0)))
    End Sub

End Class

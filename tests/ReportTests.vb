' Jobs: the five printed reports, from the program's start, each through its print dialog to the
' default printer "PDF" (CUPS with cups-pdf, which writes each job as a PDF into ~/PDF; test.sh sets it up).
Public Class ReportTests

    ' Two assets in one new location with one vendor, in two categories; the first has six photos (its file
    ' dialog takes several quoted names, as typed). Data() makes them once and selects the first in the grid.
    Private Shared place, globe, clock As String
    Private Shared photos As String()

    Private Shared Function Data() As ZenleLia.Form1
        Dim main As ZenleLia.Form1 = MainWindow()
        If place Is Nothing Then
            Dim stamp As String = Now.Ticks.ToString()
            photos = Enumerable.Range(1, 6).Select(Function(i) Path.Combine(Path.GetTempPath(), "map" & i & "_" & stamp & ".png")).ToArray()
            For Each photo In photos
                Using b As New Bitmap(16, 16), g As Graphics = Graphics.FromImage(b)
                    g.Clear(Color.Teal)
                    b.Save(photo)
                End Using
            Next
            place = AddLocation("Study" & stamp)
            globe = "Globe" & stamp
            clock = "Clock" & stamp
            AddAsset(globe, place, "Maps" & stamp, "Shop" & stamp, "40", String.Join(" ", photos.Select(Function(f) """" & f & """")))
            AddAsset(clock, place, "Clocks" & stamp, "Shop" & stamp, "25")
        End If
        Assets.ClickNode(Locations.FindNode(main.TreeView1, place))
        Dim row As DataGridViewRow = main.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(3).Value) = globe)
        main.DataGridView1.CurrentCell = row.Cells(3)
        GetType(DataGridView).GetMethod("OnCellMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(main.DataGridView1, {New DataGridViewCellMouseEventArgs(3, row.Index, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
        Return main
    End Function

    ' Runs a report's menu or button, answers its print dialog with Print, and returns each page of
    ' the PDF the printer makes: its text and its number of pictures.
    Private Shared Function Print(ByVal report As ToolStripItem) As (Text As String, Pictures As Integer)()
        Dim folder As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Directory.CreateDirectory(folder)
        ' cups-pdf names a PDF after its job number, which a restarted cupsd may give again.
        Dim before = Directory.GetFiles(folder).ToDictionary(Function(f) f, Function(f) File.GetLastWriteTimeUtc(f))
        Dialogs.Answering(AddressOf report.PerformClick, other:=Sub(f) f.AcceptButton.PerformClick())
        Dim pdf As String = Nothing
        Assert.True(Pump(Function()
                             pdf = Directory.GetFiles(folder).FirstOrDefault(Function(f) Not before.ContainsKey(f) OrElse before(f) <> File.GetLastWriteTimeUtc(f))
                             Return pdf IsNot Nothing AndAlso Sh("lpstat -o") = ""
                         End Function, 60))
        Dim pictures = Sh("pdfimages -list '" & pdf & "'").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Skip(2).Select(Function(l) CInt(l.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)(0)))
        Dim pages As String() = Sh("pdftotext '" & pdf & "' -").Split(ChrW(12))
        File.Delete(pdf)
        Return pages.Take(pages.Length - 1).Select(Function(t, i) (t, pictures.Count(Function(p) p = i + 1))).ToArray()
    End Function

    <Fact>
    Public Sub SelectedAssetPrintsOnePageWithItsPhotosAndFields()
        Dim main As ZenleLia.Form1 = Data()
        For Each report As ToolStripItem In {main.ToolStripButton11, main.SelectedAssetToolStripMenuItem}
            Dim page = Print(report).Single()
            Assert.Equal(6, page.Pictures)
            For Each field In {globe, place.Split("\"c).Last(), "Maps", "Shop", "Item name", "Manufacturer"}
                Assert.Contains(field, page.Text)
            Next
        Next
    End Sub

    <Fact>
    Public Sub AssetListingPrintsEveryAssetOnAPageOfItsOwn()
        Dim pages = Print(Data().AssetListingToolStripMenuItem)
        Assert.Equal(CInt(Query("select count(*) from assets")(0)(0)), pages.Length)
        Assert.Equal(6, pages.Single(Function(p) p.Text.Contains(globe)).Pictures)
        Assert.Contains(pages, Function(p) p.Text.Contains(clock))
    End Sub

    <Fact>
    Public Sub ContentsOfSelectedLocationPrintsItsAssets()
        Dim pages = Print(Data().ContentsOfSelectedLocationToolStripMenuItem)
        Assert.Equal(2, pages.Length)
        Assert.Contains(clock, pages(0).Text)
        Assert.Contains(globe, pages(1).Text)
        Assert.Equal({0, 6}, pages.Select(Function(p) p.Pictures))
    End Sub

    <Fact>
    Public Sub ByCategoryPrintsTheSelectedAssetsCategory()
        Dim page = Print(Data().ByCategoryToolStripMenuItem).Single()
        Assert.Contains(globe, page.Text)
        Assert.Equal(6, page.Pictures)
    End Sub

    <Fact>
    Public Sub ByVendorPrintsTheSelectedAssetsVendor()
        Dim pages = Print(Data().ByVendorToolStripMenuItem)
        Assert.Equal({clock, globe}, pages.Select(Function(p) If(p.Text.Contains(clock), clock, globe)))
        Assert.Equal({0, 6}, pages.Select(Function(p) p.Pictures))
    End Sub

    ' A photo file gone from the images folder leaves its place blank; the rest prints.
    <Fact>
    Public Sub MissingPhotoFileLeavesItsPlaceBlank()
        Dim main As ZenleLia.Form1 = Data()
        Dim photo As String = Path.Combine(ZenleLia.My.Settings.imagesFolder, Path.GetFileName(photos(5)))
        File.Move(photo, photo & ".away")
        Try
            Dim page = Print(main.SelectedAssetToolStripMenuItem).Single()
            Assert.Equal(5, page.Pictures)
            Assert.Contains(globe, page.Text)
        Finally
            File.Move(photo & ".away", photo)
        End Try
    End Sub

    ' The output of a shell command line (with its errors).
    Private Shared Function Sh(ByVal line As String) As String
        Using p As Process = Process.Start(New ProcessStartInfo("sh", "-c ""(" & line & ") 2>&1""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim text As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return text
        End Using
    End Function
End Class

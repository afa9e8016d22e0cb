''' <summary>
''' Checks the Blue theme through ThemeHost: each skin test builds a control, gives it a SkinID,
''' lets the host skin it, and reads back the properties the skin should set. An empty SkinID picks
''' a type's default skin, named ones pick alternates, and an unknown one must change nothing. The
''' last tests check stylesheet paths against files on disk and run Program.Main with redirected
''' console streams.
''' </summary>
Public Class ThemeTests
    Private ReadOnly theme As New ThemeHost

    ''' <summary>
    ''' SkinID is set before ApplySkin because the skin is looked up by type and SkinID together.
    ''' </summary>
    Private Function Skinned(Of T As {System.Web.UI.Control, New})(ByVal skinID As String) As T
        Dim control As New T
        control.SkinID = skinID
        theme.ApplySkin(control)
        Return control
    End Function

    <Fact>
    Public Sub FormControlsTakeTheirSkins()
        Dim button As Button = Skinned(Of Button)("")
        Assert.Equal("Button", button.CssClass)
        Assert.Equal("background-image: url(../images/botton-bg.jpg);", button.Attributes("style"))
        Assert.Equal("TextBox", Skinned(Of TextBox)("").CssClass)
        Assert.Equal("dropdownSize", Skinned(Of DropDownList)("").CssClass)
    End Sub

    <Fact>
    Public Sub GridViewSkins()
        Dim grid As GridView = Skinned(Of GridView)("")
        Assert.Equal(Color.FromArgb(93, 135, 91), grid.ForeColor)
        Assert.True(grid.AllowPaging)
        Assert.Equal(Unit.Pixel(1), grid.BorderWidth)
        Assert.Equal(BorderStyle.Solid, grid.BorderStyle)
        Assert.Equal(Color.Black, grid.BorderColor)
        Assert.Equal("grdHead stTxt txtbd", grid.HeaderStyle.CssClass)
        Assert.Equal("grdPager txtRt txtbd", grid.PagerStyle.CssClass)

        ' A named skin replaces the default one rather than adding to it, so the header class
        ' differs from the default's.
        grid = Skinned(Of GridView)("PGFTCustGrid")
        Assert.Equal(GridLines.None, grid.GridLines)
        Assert.Equal("tbls21", grid.CssClass)
        Assert.Equal("NumericPages", grid.Attributes("PagerStyle-Mode"))
        Assert.Equal("bgTd1", grid.HeaderStyle.CssClass)
        Assert.Equal("bgTd2", grid.RowStyle.CssClass)
        Assert.Equal("bgTd3", grid.AlternatingRowStyle.CssClass)

        grid = Skinned(Of GridView)("PGFTMCustGrid")
        Assert.Equal("tbls21 w340", grid.CssClass)
        Assert.Equal(GridLines.Both, grid.GridLines)

        grid = Skinned(Of GridView)("DPFTMCustGrid")
        Assert.Equal("tbls23 w340", grid.CssClass)
        Assert.Equal("bgTd4", grid.RowStyle.CssClass)
        Assert.Equal("bgTd5", grid.AlternatingRowStyle.CssClass)
    End Sub

    <Fact>
    Public Sub DataGridSkins()
        ' The default skin and two named DataGrid skins share numeric paging and one border color,
        ' while SLSkin differs in paging mode.
        For Each skinID As String In New String() {"", "DGOrderBook", "IndexSkin"}
            Dim numbered As DataGrid = Skinned(Of DataGrid)(skinID)
            Assert.Equal(PagerMode.NumericPages, numbered.PagerStyle.Mode)
            Assert.Equal(Color.FromArgb(92, 102, 155), numbered.BorderColor)
        Next
        Assert.Equal(PagerMode.NextPrev, Skinned(Of DataGrid)("SLSkin").PagerStyle.Mode)

        Dim grid As DataGrid = Skinned(Of DataGrid)("PGCustGrid")
        Assert.Equal(GridLines.None, grid.GridLines)
        Assert.Equal("tbls21", grid.CssClass)
        Assert.Equal("bgTd1", grid.HeaderStyle.CssClass)
        Assert.Equal("bgTd1", grid.PagerStyle.CssClass)
    End Sub

    <Fact>
    Public Sub DataListSkin()
        Dim list As DataList = Skinned(Of DataList)("")
        Assert.Equal(3, list.RepeatColumns)
        Assert.Equal(Unit.Pixel(11), list.Height)
        Assert.Equal(Color.FromArgb(234, 238, 247), list.ItemStyle.BackColor)
        Assert.Equal(Color.Black, list.ItemStyle.ForeColor)
        Assert.Equal(Color.FromArgb(210, 214, 226), list.SelectedItemStyle.BackColor)
    End Sub

    <Fact>
    Public Sub PageHeadLinksTheSixStyleSheetsInOrder()
        Dim names() As String = {"BlueClass", "locked-column", "MarketWatch", "netnetlite", "SeaGreenClass", "styles"}
        ' Resolving against the root "/" turns each theme path into /App_Themes/Blue/<name>.css,
        ' in the theme's order.
        Assert.Equal(Array.ConvertAll(names, Function(name) "/App_Themes/Blue/" & name & ".css"), theme.StyleSheets())
        Dim root As New System.IO.DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        ' Walks up from the test output folder to the folder holding src/App.vbproj, where the
        ' linked files live.
        Do Until System.IO.File.Exists(System.IO.Path.Combine(root.FullName, "src", "App.vbproj"))
            root = root.Parent
        Loop
        For Each href As String In theme.StyleSheets()
            ' Concatenation keeps the rooted href under src: "src" & "/App_Themes/Blue/styles.css"
            ' stays relative, whereas Path.Combine would drop everything before a rooted argument.
            Assert.True(System.IO.File.Exists(System.IO.Path.Combine(root.FullName, "src" & href)), href)
        Next
        Assert.True(System.IO.File.Exists(System.IO.Path.Combine(root.FullName, "src", "images", "botton-bg.jpg")))
    End Sub

    <Fact>
    Public Sub ControlWithUnknownSkinIDIsLeftAsItWas()
        Dim grid As GridView = Skinned(Of GridView)("NoSuchSkin")
        Assert.Equal("", grid.CssClass)
        Assert.False(grid.AllowPaging)
        Assert.Equal("", grid.HeaderStyle.CssClass)
    End Sub

    <Fact>
    Public Sub ExampleRendersSkinnedBoundControlsAndRefusesUnknownTypes()
        Dim output As New System.IO.StringWriter
        Dim consoleOut As System.IO.TextWriter = Console.Out
        Console.SetOut(output)
        Console.SetIn(New System.IO.StringReader(String.Join(vbLf, Enumerable.Range(1, 12))))
        Try
            Assert.Equal(0, Program.Main(New String() {"GridView", "DataList"}))
        Finally
            Console.SetOut(consoleOut)
        End Try
        Dim page As String = output.ToString()
        ' The default GridView skin turns paging on and the default page size is 10, so rows 1 to
        ' 10 appear as plain cells but 11 does not; DataList cells carry the item style, so they
        ' never match a bare td.
        Assert.Contains("<td>10</td>", page)
        Assert.DoesNotContain("<td>11</td>", page)
        Assert.Contains("grdPager txtRt txtbd", page)
        ' The DataList is not paged, so item 12 renders with the skin's black fore color.
        Assert.Contains("color:Black;"">12</td>", page)
        ' An unknown type name makes Main return 1 before any page is written.
        Assert.Equal(1, Program.Main(New String() {"NoSuchControl"}))
    End Sub
End Class

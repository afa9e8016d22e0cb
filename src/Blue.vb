' Supplies a page theme for standard web controls: thirteen skins keyed by control type and
' SkinID, plus six linked stylesheets. The constructor fills each instance's HybridDictionary with
' ControlSkin entries, and each entry pairs a control type with a builder method. When a page
' applies the theme, the runtime looks up a control's type and SkinID in ControlSkins, and the
' matching ControlSkin calls that builder with the control. Each builder casts the control to its
' concrete type, sets layout, color and border properties, and hands the control's sub-styles
' (header, rows, pager, footer) to small helpers that set a CssClass. Skin keys are Shared and
' built once, while the dictionary and stylesheet array belong to each theme instance;
' FastObjectFactory_app_theme_blue creates instances, going through the application's registered
' service provider when there is one.
Namespace ASP
''' <summary>
''' Used as Page.Theme, skin values apply after a control's page markup and override the same
''' properties set there. Used as StyleSheetTheme, they apply before it, so markup values win. The
''' linked stylesheets are only emitted into pages whose head is runat="server".
''' </summary>
<System.Runtime.CompilerServices.CompilerGlobalScopeAttribute()>  _
Public Class Blue
    Inherits System.Web.UI.PageTheme

    
    ''' <summary>
    ''' Returns a constant virtual path for the theme's folder; nothing here derives it from the
    ''' request or from the running application's root.
    ''' </summary>
    Protected Overrides ReadOnly Property AppRelativeTemplateSourceDirectory() As String
        Get
            Return "/OdinWebCommon/App_Themes/Blue/"
        End Get
    End Property

    #Region "Control Skins"
    
    ''' <summary>
    ''' Holds one ControlSkin per skin key, and the initial size of 13 matches the thirteen entries
    ''' the constructor adds. Assigning to an existing key through the indexer replaces its entry,
    ''' so two registrations for the same control type and SkinID would leave only the later one.
    ''' </summary>
    Private __controlSkins As System.Collections.Specialized.HybridDictionary = New System.Collections.Specialized.HybridDictionary(13)

    ''' <summary>
    ''' The runtime reads this dictionary when it skins a control, looking up the key built from the
    ''' control's runtime type and its SkinID. Returning the field itself means the runtime sees
    ''' exactly the entries added in the constructor.
    ''' </summary>
    Protected Overrides ReadOnly Property ControlSkins() As System.Collections.IDictionary
        Get
            Return Me.__controlSkins
        End Get
    End Property

    ''' <summary>
    ''' Default Button skin, reached for a Button whose SkinID is empty. The lookup uses the
    ''' control's exact runtime type, so a class derived from Button does not match this entry.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Function __BuildControl__control2(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.Button
        ' The cast relies on the dictionary key, because only controls looked up under the Button
        ' key reach this method.
        __ctrl = CType(ctrl,System.Web.UI.WebControls.Button)
        __ctrl.CssClass = "Button"
        ' The style is written through IAttributeAccessor as a raw attribute string rather than a
        ' typed property. The browser resolves its relative url against the requesting page's URL,
        ' not the theme folder: from /a/page.aspx it becomes /images/botton-bg.jpg, and from
        ' /a/b/page.aspx it becomes /a/images/botton-bg.jpg.
        CType(__ctrl,System.Web.UI.IAttributeAccessor).SetAttribute("style", "background-image: url(../images/botton-bg.jpg);")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Helpers like this receive one sub-style object of a grid and set only its CssClass, a
    ''' space-separated list of classes that the browser applies to that row or cell.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control4(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "grdHead stTxt txtbd"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control5(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "grdRows stTxt"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control6(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "grdAltRows stTxt"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control7(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "grdPager txtRt txtbd"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control8(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "grdFooter"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control9(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "grdEmpty"
    End Sub

    ''' <summary>
    ''' Default GridView skin. It turns paging on, so an unnamed GridView pages its rows even if its
    ''' markup leaves AllowPaging false. Under Page.Theme a markup false is overridden, and only
    ''' page code that assigns the property after the skin is applied, such as during Load, turns
    ''' paging off again.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Function __BuildControl__control3(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.GridView
        __ctrl = CType(ctrl,System.Web.UI.WebControls.GridView)
        ' Each component is an RGB value from 0 to 255, here red 93, green 135, blue 91.
        ' Color.FromArgb refuses a value above 255.
        __ctrl.ForeColor = System.Drawing.Color.FromArgb(93, 135, 91)
        ' Both draws horizontal and vertical cell borders.
        __ctrl.GridLines = System.Web.UI.WebControls.GridLines.Both
        __ctrl.AllowPaging = true
        ' CellPadding 1 and CellSpacing 0 give one pixel of space inside each cell and none
        ' between cells.
        __ctrl.CellPadding = 1
        __ctrl.CellSpacing = 0
        ' Unit(1.0, Pixel) renders as 1px, and together with the next two lines it gives a solid
        ' black one-pixel frame around the table.
        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(1.0R, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.BorderStyle = System.Web.UI.WebControls.BorderStyle.Solid
        __ctrl.BorderColor = System.Drawing.Color.Black
        ' Each style property returns the grid's own style object, which is a reference type, so
        ' the helper's CssClass change lands on the grid itself. Six regions are styled: header,
        ' rows, alternating rows, pager, footer and the empty-data row.
        Me.__BuildControl__control4(__ctrl.HeaderStyle)
        Me.__BuildControl__control5(__ctrl.RowStyle)
        ' Alternating rows are the second, fourth and so on. With five data rows, rows 2 and 4
        ' take this style, and rows 1, 3 and 5 take RowStyle.
        Me.__BuildControl__control6(__ctrl.AlternatingRowStyle)
        Me.__BuildControl__control7(__ctrl.PagerStyle)
        Me.__BuildControl__control8(__ctrl.FooterStyle)
        ' EmptyDataRowStyle applies to the single row a GridView shows when its data source has no
        ' rows.
        Me.__BuildControl__control9(__ctrl.EmptyDataRowStyle)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control11(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "grdHead stTxt txtbd"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control12(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "grdRows stTxt"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control13(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "grdAltRows stTxt"
    End Sub

    ''' <summary>
    ''' The parameter is typed DataGridPagerStyle because DataGrid.PagerStyle returns that subclass
    ''' of TableItemStyle. GridView.PagerStyle returns a plain TableItemStyle, which is what the
    ''' GridView helpers take.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control14(ByVal __ctrl As System.Web.UI.WebControls.DataGridPagerStyle)
        __ctrl.CssClass = "grdPager txtRt txtbd"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control15(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "grdFooter"
    End Sub

    ''' <summary>
    ''' Default DataGrid skin for DataGrids with no SkinID. Unlike the GridView default it does not
    ''' set AllowPaging, so the pager it configures shows only on grids that enable paging
    ''' elsewhere.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Function __BuildControl__control10(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.DataGrid
        __ctrl = CType(ctrl,System.Web.UI.WebControls.DataGrid)
        __ctrl.GridLines = System.Web.UI.WebControls.GridLines.Both
        ' NumericPages renders the pager as page-number links instead of previous and next links;
        ' for example, a source that fills three pages shows 1 2 3.
        __ctrl.PagerStyle.Mode = System.Web.UI.WebControls.PagerMode.NumericPages
        ' Red 92, green 102, blue 155, used for the one-pixel solid border set in the next two
        ' lines.
        __ctrl.BorderColor = System.Drawing.Color.FromArgb(92, 102, 155)
        __ctrl.BorderStyle = System.Web.UI.WebControls.BorderStyle.Solid
        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(1.0R, System.Web.UI.WebControls.UnitType.Pixel)
        Me.__BuildControl__control11(__ctrl.HeaderStyle)
        ' DataGrid names its row styles ItemStyle and AlternatingItemStyle, where GridView uses
        ' RowStyle and AlternatingRowStyle.
        Me.__BuildControl__control12(__ctrl.ItemStyle)
        Me.__BuildControl__control13(__ctrl.AlternatingItemStyle)
        ' Mode was set on this same pager object above, and the helper only adds the CssClass, so
        ' the two settings do not interfere.
        Me.__BuildControl__control14(__ctrl.PagerStyle)
        Me.__BuildControl__control15(__ctrl.FooterStyle)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control17(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "grdHead stTxt txtbd"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control18(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "grdRows stTxt"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control19(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "grdAltRows stTxt"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control20(ByVal __ctrl As System.Web.UI.WebControls.DataGridPagerStyle)
        __ctrl.CssClass = "grdPager txtRt txtbd"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control21(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "grdFooter"
    End Sub

    ''' <summary>
    ''' Named skin, applied only to a DataGrid whose SkinID is DGOrderBook. It sets the same values
    ''' as the default DataGrid skin but is a separate entry, so changing one leaves the other as it
    ''' is.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Function __BuildControl__control16(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.DataGrid
        __ctrl = CType(ctrl,System.Web.UI.WebControls.DataGrid)
        __ctrl.GridLines = System.Web.UI.WebControls.GridLines.Both
        __ctrl.PagerStyle.Mode = System.Web.UI.WebControls.PagerMode.NumericPages
        __ctrl.BorderColor = System.Drawing.Color.FromArgb(92, 102, 155)
        __ctrl.BorderStyle = System.Web.UI.WebControls.BorderStyle.Solid
        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(1.0R, System.Web.UI.WebControls.UnitType.Pixel)
        Me.__BuildControl__control17(__ctrl.HeaderStyle)
        Me.__BuildControl__control18(__ctrl.ItemStyle)
        Me.__BuildControl__control19(__ctrl.AlternatingItemStyle)
        Me.__BuildControl__control20(__ctrl.PagerStyle)
        Me.__BuildControl__control21(__ctrl.FooterStyle)
        Return __ctrl
    End Function

    ''' <summary>
    ''' Default DropDownList skin; only the CSS class is set, so size and colors come from CSS rules
    ''' for that class, if any.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Function __BuildControl__control22(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.DropDownList
        __ctrl = CType(ctrl,System.Web.UI.WebControls.DropDownList)
        __ctrl.CssClass = "dropdownSize"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Default TextBox skin, which also sets only a CSS class.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Function __BuildControl__control23(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.TextBox
        __ctrl = CType(ctrl,System.Web.UI.WebControls.TextBox)
        __ctrl.CssClass = "TextBox"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control25(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "grdHead stTxt txtbd"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control26(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "grdRows stTxt"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control27(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "grdAltRows stTxt"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control28(ByVal __ctrl As System.Web.UI.WebControls.DataGridPagerStyle)
        __ctrl.CssClass = "grdPager txtRt txtbd"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control29(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "grdFooter"
    End Sub

    ''' <summary>
    ''' Applied to DataGrids with SkinID SLSkin, and it differs from the default DataGrid skin only
    ''' in the pager mode.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Function __BuildControl__control24(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.DataGrid
        __ctrl = CType(ctrl,System.Web.UI.WebControls.DataGrid)
        __ctrl.GridLines = System.Web.UI.WebControls.GridLines.Both
        ' NextPrev renders previous and next links in place of page numbers.
        __ctrl.PagerStyle.Mode = System.Web.UI.WebControls.PagerMode.NextPrev
        __ctrl.BorderColor = System.Drawing.Color.FromArgb(92, 102, 155)
        __ctrl.BorderStyle = System.Web.UI.WebControls.BorderStyle.Solid
        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(1.0R, System.Web.UI.WebControls.UnitType.Pixel)
        Me.__BuildControl__control25(__ctrl.HeaderStyle)
        Me.__BuildControl__control26(__ctrl.ItemStyle)
        Me.__BuildControl__control27(__ctrl.AlternatingItemStyle)
        Me.__BuildControl__control28(__ctrl.PagerStyle)
        Me.__BuildControl__control29(__ctrl.FooterStyle)
        Return __ctrl
    End Function

    ''' <summary>
    ''' SelectedItemStyle for the DataList skin below; it sets only a background color of red 210,
    ''' green 214, blue 226.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control31(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.BackColor = System.Drawing.Color.FromArgb(210, 214, 226)
    End Sub

    ''' <summary>
    ''' Style for every item. For a selected item, the DataList starts from ItemStyle and copies
    ''' SelectedItemStyle over it, so that item takes the selected background but keeps the black
    ''' text set here, because the selected style sets no ForeColor.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control32(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.BackColor = System.Drawing.Color.FromArgb(234, 238, 247)
        __ctrl.ForeColor = System.Drawing.Color.Black
    End Sub

    ''' <summary>
    ''' Default DataList skin.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Function __BuildControl__control30(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.DataList
        __ctrl = CType(ctrl,System.Web.UI.WebControls.DataList)
        __ctrl.GridLines = System.Web.UI.WebControls.GridLines.Both
        ' Sets an 11-pixel height on the whole list table. A table whose content needs more room
        ' grows to fit, so this acts as a minimum rather than a cap.
        __ctrl.Height = New System.Web.UI.WebControls.Unit(11.0R, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left
        ' Sets three columns per row. With the default vertical RepeatDirection, seven items fill
        ' three rows: items 1 to 3 run down the first column, 4 to 6 down the second, and item 7
        ' sits alone at the top of the third.
        __ctrl.RepeatColumns = 3
        Me.__BuildControl__control31(__ctrl.SelectedItemStyle)
        Me.__BuildControl__control32(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control34(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "grdHead stTxt txtbd"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control35(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "grdRows stTxt"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control36(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "grdAltRows stTxt"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control37(ByVal __ctrl As System.Web.UI.WebControls.DataGridPagerStyle)
        __ctrl.CssClass = "grdPager txtRt txtbd"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control38(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "grdFooter"
    End Sub

    ''' <summary>
    ''' Applied to DataGrids with SkinID IndexSkin; it sets the same values as the default DataGrid
    ''' skin under a separate key.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Function __BuildControl__control33(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.DataGrid
        __ctrl = CType(ctrl,System.Web.UI.WebControls.DataGrid)
        __ctrl.GridLines = System.Web.UI.WebControls.GridLines.Both
        __ctrl.PagerStyle.Mode = System.Web.UI.WebControls.PagerMode.NumericPages
        __ctrl.BorderColor = System.Drawing.Color.FromArgb(92, 102, 155)
        __ctrl.BorderStyle = System.Web.UI.WebControls.BorderStyle.Solid
        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(1.0R, System.Web.UI.WebControls.UnitType.Pixel)
        Me.__BuildControl__control34(__ctrl.HeaderStyle)
        Me.__BuildControl__control35(__ctrl.ItemStyle)
        Me.__BuildControl__control36(__ctrl.AlternatingItemStyle)
        Me.__BuildControl__control37(__ctrl.PagerStyle)
        Me.__BuildControl__control38(__ctrl.FooterStyle)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control40(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "bgTd1"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control41(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "bgTd2"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control42(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "bgTd3"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control43(ByVal __ctrl As System.Web.UI.WebControls.DataGridPagerStyle)
        __ctrl.CssClass = "bgTd1"
    End Sub

    ''' <summary>
    ''' Applied to DataGrids with SkinID PGCustGrid. It sets no border properties and turns grid
    ''' lines off, leaving the table's look to the tbls21 class and the bgTd classes on its rows.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Function __BuildControl__control39(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.DataGrid
        __ctrl = CType(ctrl,System.Web.UI.WebControls.DataGrid)
        __ctrl.GridLines = System.Web.UI.WebControls.GridLines.None
        __ctrl.CssClass = "tbls21"
        __ctrl.PagerStyle.Mode = System.Web.UI.WebControls.PagerMode.NumericPages
        Me.__BuildControl__control40(__ctrl.HeaderStyle)
        Me.__BuildControl__control41(__ctrl.ItemStyle)
        Me.__BuildControl__control42(__ctrl.AlternatingItemStyle)
        ' Header and pager share the same class in this skin.
        Me.__BuildControl__control43(__ctrl.PagerStyle)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control45(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "bgTd1"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control46(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "bgTd2"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control47(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "bgTd3"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control48(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "bgTd1"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control49(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "grdEmpty"
    End Sub

    ''' <summary>
    ''' Applied to GridViews with SkinID PGFTCustGrid.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Function __BuildControl__control44(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.GridView
        __ctrl = CType(ctrl,System.Web.UI.WebControls.GridView)
        ' Grid lines are turned off here, while the PGFTMCustGrid and DPFTMCustGrid skins leave
        ' GridLines unset. Those grids keep whatever their markup or the GridView default gives
        ' them.
        __ctrl.GridLines = System.Web.UI.WebControls.GridLines.None
        __ctrl.CssClass = "tbls21"
        CType(__ctrl,System.Web.UI.IAttributeAccessor).SetAttribute("PagerStyle-Mode", "NumericPages")
        Me.__BuildControl__control45(__ctrl.HeaderStyle)
        Me.__BuildControl__control46(__ctrl.RowStyle)
        Me.__BuildControl__control47(__ctrl.AlternatingRowStyle)
        Me.__BuildControl__control48(__ctrl.PagerStyle)
        ' DataGrid has no counterpart of this style, so only the GridView skins set one.
        Me.__BuildControl__control49(__ctrl.EmptyDataRowStyle)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control51(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "bgTd1"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control52(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "bgTd4"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control53(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "bgTd5"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control54(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "bgTd1"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control55(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "grdEmpty"
    End Sub

    ''' <summary>
    ''' Applied to GridViews with SkinID PGFTMCustGrid; the CssClass holds two classes, tbls21 and
    ''' w340, and both apply to the table.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Function __BuildControl__control50(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.GridView
        __ctrl = CType(ctrl,System.Web.UI.WebControls.GridView)
        __ctrl.CssClass = "tbls21 w340"
        CType(__ctrl,System.Web.UI.IAttributeAccessor).SetAttribute("PagerStyle-Mode", "NumericPages")
        Me.__BuildControl__control51(__ctrl.HeaderStyle)
        ' Rows and alternating rows use bgTd4 and bgTd5 here, where the PGFTCustGrid skin uses
        ' bgTd2 and bgTd3.
        Me.__BuildControl__control52(__ctrl.RowStyle)
        Me.__BuildControl__control53(__ctrl.AlternatingRowStyle)
        Me.__BuildControl__control54(__ctrl.PagerStyle)
        Me.__BuildControl__control55(__ctrl.EmptyDataRowStyle)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control57(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "bgTd1"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control58(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "bgTd4"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control59(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "bgTd5"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control60(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "bgTd1"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Sub __BuildControl__control61(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.CssClass = "grdEmpty"
    End Sub

    ''' <summary>
    ''' Applied to GridViews with SkinID DPFTMCustGrid. It matches the PGFTMCustGrid skin except
    ''' that the table class is tbls23 instead of tbls21.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>  _
    Private Function __BuildControl__control56(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.GridView
        __ctrl = CType(ctrl,System.Web.UI.WebControls.GridView)
        __ctrl.CssClass = "tbls23 w340"
        CType(__ctrl,System.Web.UI.IAttributeAccessor).SetAttribute("PagerStyle-Mode", "NumericPages")
        Me.__BuildControl__control57(__ctrl.HeaderStyle)
        Me.__BuildControl__control58(__ctrl.RowStyle)
        Me.__BuildControl__control59(__ctrl.AlternatingRowStyle)
        Me.__BuildControl__control60(__ctrl.PagerStyle)
        Me.__BuildControl__control61(__ctrl.EmptyDataRowStyle)
        Return __ctrl
    End Function

    ''' <summary>
    ''' Shared keys are built once per type and reused by every theme instance. An empty SkinID
    ''' makes a type's default skin for controls of that type with no SkinID, and a named key
    ''' matches only controls whose SkinID equals that name. Five of these keys are DataGrid keys
    ''' and four are GridView keys, each with a different SkinID, so none overwrites another in the
    ''' dictionary.
    ''' </summary>
    Private Shared __BuildControl__control2_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.Button), "")
    Private Shared __BuildControl__control3_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.GridView), "")
    Private Shared __BuildControl__control10_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.DataGrid), "")
    Private Shared __BuildControl__control16_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.DataGrid), "DGOrderBook")
    Private Shared __BuildControl__control22_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.DropDownList), "")
    Private Shared __BuildControl__control23_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.TextBox), "")
    Private Shared __BuildControl__control24_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.DataGrid), "SLSkin")
    Private Shared __BuildControl__control30_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.DataList), "")
    Private Shared __BuildControl__control33_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.DataGrid), "IndexSkin")
    Private Shared __BuildControl__control39_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.DataGrid), "PGCustGrid")
    Private Shared __BuildControl__control44_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.GridView), "PGFTCustGrid")
    Private Shared __BuildControl__control50_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.GridView), "PGFTMCustGrid")
    Private Shared __BuildControl__control56_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.GridView), "DPFTMCustGrid")

    #End Region

    ''' <summary>
    ''' Filled in the constructor with one array per theme instance, and LinkedStyleSheets hands
    ''' that same array out.
    ''' </summary>
    Private __linkedStyleSheets() As String

    Protected Overrides  ReadOnly Property LinkedStyleSheets() As String()
        Get
            Return Me.__linkedStyleSheets
        End Get
    End Property

    Private Shared __initialized As Boolean

    <System.Diagnostics.DebuggerNonUserCode()>  _
    Public Sub New()
        MyBase.New
        ' These are app-relative paths under the theme folder, in case-insensitive alphabetical
        ' order. When two sheets set the same property with equal specificity, the sheet linked
        ' later wins, so this order matters if the links are emitted as listed.
        Me.__linkedStyleSheets = New String() {"~/App_Themes/Blue/BlueClass.css", "~/App_Themes/Blue/locked-column.css", "~/App_Themes/Blue/MarketWatch.css", "~/App_Themes/Blue/netnetlite.css", "~/App_Themes/Blue/SeaGreenClass.css", "~/App_Themes/Blue/styles.css"}
        ' The type passed to ControlSkin is the same type used in the key. The delegate is what
        ' the runtime invokes with the control being skinned.
        Me.__controlSkins(__BuildControl__control2_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.Button), AddressOf __BuildControl__control2)
        Me.__controlSkins(__BuildControl__control3_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.GridView), AddressOf __BuildControl__control3)
        Me.__controlSkins(__BuildControl__control10_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.DataGrid), AddressOf __BuildControl__control10)
        Me.__controlSkins(__BuildControl__control16_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.DataGrid), AddressOf __BuildControl__control16)
        Me.__controlSkins(__BuildControl__control22_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.DropDownList), AddressOf __BuildControl__control22)
        Me.__controlSkins(__BuildControl__control23_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.TextBox), AddressOf __BuildControl__control23)
        Me.__controlSkins(__BuildControl__control24_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.DataGrid), AddressOf __BuildControl__control24)
        Me.__controlSkins(__BuildControl__control30_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.DataList), AddressOf __BuildControl__control30)
        Me.__controlSkins(__BuildControl__control33_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.DataGrid), AddressOf __BuildControl__control33)
        Me.__controlSkins(__BuildControl__control39_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.DataGrid), AddressOf __BuildControl__control39)
        Me.__controlSkins(__BuildControl__control44_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.GridView), AddressOf __BuildControl__control44)
        Me.__controlSkins(__BuildControl__control50_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.GridView), AddressOf __BuildControl__control50)
        Me.__controlSkins(__BuildControl__control56_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.GridView), AddressOf __BuildControl__control56)
        If (Not (__initialized)) Then
            __initialized = true
        End If
    End Sub
End Class
End Namespace

Namespace __ASP
''' <summary>
''' Holds a single Shared creation method; the Private constructor keeps any instance of this class
''' from being made.
''' </summary>
Friend Class FastObjectFactory_app_theme_blue
    
    Private Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Returns a new Blue theme as Object. When the application has registered a
    ''' WebObjectActivator, that provider decides the result, and whatever it returns is passed back
    ''' unchanged, even Nothing; only without a provider is the theme constructed directly.
    ''' </summary>
    Public Shared Function Create_ASP_Blue() As Object
        Dim serviceProvider As System.IServiceProvider = System.Web.HttpRuntime.WebObjectActivator
        ' Is binds tighter than Not, so this reads as Not (serviceProvider Is Nothing).
        If (Not (serviceProvider) Is Nothing) Then
            Return serviceProvider.GetService(GetType(ASP.Blue))
        End If
        Return New ASP.Blue
    End Function
End Class
End Namespace

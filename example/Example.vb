''' <summary>
''' Does the ASP.NET runtime's part for the theme, which Mono's ASP.NET never loads as a compiled
''' class: skins controls by type and SkinID and links the theme's stylesheets into a page head.
''' </summary>
Public Class ThemeHost
    Inherits ASP.Blue

    ''' <summary>
    ''' Applies the skin held under the control's type and SkinID. A control whose SkinID no skin
    ''' holds is left as it was.
    ''' </summary>
    Public Sub ApplySkin(ByVal control As System.Web.UI.Control)
        Dim skin As System.Web.UI.ControlSkin = CType(Me.ControlSkins(CreateSkinKey(control.GetType(), control.SkinID)), System.Web.UI.ControlSkin)
        If skin IsNot Nothing Then
            skin.ApplySkin(control)
        End If
    End Sub

    ''' <summary>
    ''' The linked stylesheets in the theme's order, resolved for an application at the site root.
    ''' </summary>
    Public Function StyleSheets() As String()
        Return Array.ConvertAll(Me.LinkedStyleSheets, Function(path) System.Web.VirtualPathUtility.ToAbsolute(path, "/"))
    End Function
End Class

Public Module Program
    Function Main(ByVal args() As String) As Integer
        Dim theme As New ThemeHost
        Dim controls As New System.Collections.Generic.List(Of System.Web.UI.Control)
        For Each arg As String In args
            Dim parts() As String = arg.Split(New Char() {":"c}, 2)
            Dim type As Type = GetType(System.Web.UI.WebControls.WebControl).Assembly.GetType("System.Web.UI.WebControls." & parts(0))
            If type Is Nothing OrElse type.IsAbstract OrElse Not GetType(System.Web.UI.Control).IsAssignableFrom(type) Then
                Console.Error.WriteLine("No control type named " & parts(0) & " in System.Web.UI.WebControls.")
                Return 1
            End If
            Dim control As System.Web.UI.Control = CType(Activator.CreateInstance(type), System.Web.UI.Control)
            If parts.Length > 1 Then control.SkinID = parts(1)
            controls.Add(control)
        Next

        Dim rows As New System.Collections.Generic.List(Of String)
        Dim line As String = Console.In.ReadLine()
        Do While line IsNot Nothing
            rows.Add(line)
            line = Console.In.ReadLine()
        Loop

        Dim writer As New System.Web.UI.HtmlTextWriter(Console.Out)
        writer.WriteLine("<!DOCTYPE html>")
        writer.WriteLine("<html>")
        writer.WriteLine("<head>")
        For Each href As String In theme.StyleSheets()
            writer.WriteLine("<link rel=""stylesheet"" type=""text/css"" href=""" & href & """ />")
        Next
        writer.WriteLine("</head>")
        writer.WriteLine("<body>")
        For Each control As System.Web.UI.Control In controls
            theme.ApplySkin(control)
            Dim list As System.Web.UI.WebControls.DataList = TryCast(control, System.Web.UI.WebControls.DataList)
            If list IsNot Nothing Then
                AddHandler list.ItemDataBound, Sub(sender, e) e.Item.Controls.Add(New System.Web.UI.LiteralControl(System.Web.HttpUtility.HtmlEncode(e.Item.DataItem)))
            End If
            If TypeOf control Is System.Web.UI.WebControls.DataBoundControl Then
                CType(control, System.Web.UI.WebControls.DataBoundControl).DataSource = rows
            ElseIf TypeOf control Is System.Web.UI.WebControls.BaseDataList Then
                CType(control, System.Web.UI.WebControls.BaseDataList).DataSource = rows
            End If
            control.DataBind()
            control.RenderControl(writer)
            writer.WriteLine()
        Next
        writer.WriteLine("</body>")
        writer.WriteLine("</html>")
        writer.Flush()
        Return 0
    End Function
End Module

' Builds WPF gallery cards in code. Each Build method assembles a Grid from an image or text layer
' and a hidden bottom overlay, and most of them add a transparent top layer; the Grid is returned
' typed as Object. Every card gets its own NameScope and registers its parts by name, so a part is
' found with FindName on that card rather than by walking children. Two builders resolve local
' files through the RecordViewModel in pathProvider, which is read at call time, so a provider
' swapped in by SetPathProvider affects only cards built afterwards. The retweeter builder returns
' a RetweeterTile, a Grid subclass whose indexed Content property wraps the same name lookup.
Imports System.IO
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input
Imports System.Windows.Media
Imports System.Windows.Media.Imaging

''' <summary>
''' Holds no card state: each Build call creates new elements, so a returned card belongs to the
''' caller and is not tracked here.
''' </summary>
Public NotInheritable Class CardFactory
    ''' <summary>
    ''' Created with the factory and replaceable through SetPathProvider; its GetDownloadFolder
    ''' result is fetched again on every path-based build and never cached here.
    ''' </summary>
    Private pathProvider As New RecordViewModel
    ''' <summary>
    ''' Nothing until SetMainWindow is called; no builder reads it, and it is only handed back by
    ''' GetMainWindow.
    ''' </summary>
    Dim ownerWindow As WpfApplication1.MainWindow

    ''' <summary>
    ''' Builds a card for an absolute image URI. The image sits in a 1-pixel frame inside a 3-pixel
    ''' MainBorder, a hidden caption overlay covers the lower part, and a transparent Selector lies
    ''' on top. New Uri throws on a relative or malformed imageUrl before any element is returned.
    ''' </summary>
    Public Function BuildImageCard(ByVal imageUrl As String, ByVal author As String, ByVal details As String) As Object

        Dim bmConv As BrushConverter
        Dim bi As New BitmapImage
        Dim c As Border, tool As Grid

        Dim img As New Image
        Dim rGrid As New Grid

        ' BeginInit and EndInit bracket the setup so the bitmap applies CacheOption and UriSource
        ' together; loading starts at EndInit.
        bi.BeginInit()

        ' None creates no in-memory store, so pixel requests are served from the source itself
        ' rather than from a copy taken at EndInit.
        bi.CacheOption = BitmapCacheOption.None

        bi.UriSource = New Uri(imageUrl)


        bi.EndInit()


        img.Source = bi
        ' The width is not set, so with the default uniform stretch it follows the bitmap's aspect
        ' ratio.
        img.Height = 200
        img.Margin = New Thickness(0)
        img.Name = ("OriginalImage")

        c = New Border
        c.BorderThickness = New Thickness(1)
        c.BorderBrush = Brushes.Black
        c.Name = ("BorderImage")
        c.Child = img


        Dim b As New Border

        b.BorderThickness = New Thickness(3)
        b.BorderBrush = Brushes.Black
        b.CornerRadius = New CornerRadius(2)
        b.Name = ("MainBorder")
        b.Child = c
        ' The string tag records the starting selection state, and the same value is put on rGrid.
        b.Tag = ("nonselected")
        ' With the brush cleared, the 3-pixel thickness still takes layout space but draws
        ' nothing, so assigning a brush later shows a frame without moving the image.
        b.BorderBrush = Nothing

        rGrid.Height = 200
        rGrid.Margin = New Thickness(5)
        rGrid.HorizontalAlignment = HorizontalAlignment.Left
        rGrid.VerticalAlignment = VerticalAlignment.Top
        rGrid.ShowGridLines = True
        bmConv = New BrushConverter
        rGrid.Background = Nothing
        rGrid.Tag = ("nonselected")
        rGrid.Cursor = Cursors.Hand
        rGrid.Focusable = True


        ' The overlay is 100 high, bottom-aligned, with a margin of 5. In the 200-high card it
        ' therefore spans from 95 to 195 down the card, the lower half less the margin.
        tool = New Grid
        tool.Height = 100
        tool.HorizontalAlignment = HorizontalAlignment.Stretch
        tool.VerticalAlignment = VerticalAlignment.Bottom
        tool.Margin = New Thickness(5, 5, 5, 5)
        tool.Background = New SolidColorBrush(Colors.Black)
        tool.Opacity = 0.8
        ' Hidden, not Collapsed, so the overlay keeps its layout slot and can be shown without
        ' re-measuring the card.
        tool.Visibility = Visibility.Hidden
        ' The source URL is kept on the overlay's Tag, where code holding the CommentGrid name can
        ' read it back.
        tool.Tag = imageUrl

        Dim info As New TextBlock
        info.TextWrapping = TextWrapping.WrapWithOverflow
        info.HorizontalAlignment = HorizontalAlignment.Left
        info.MaxWidth = 130
        info.Margin = New Thickness(5, 0, 0, 0)
        info.LineHeight = 2
        info.FontSize = 10
        ' For author "author1" and details "Sunset", this reads "Fullview by: author1" on one line
        ' and "Sunset" on the next, wrapping within MaxWidth 130.
        info.Text = ("Fullview by: " + (author + (Environment.NewLine + details)))
        info.Foreground = New SolidColorBrush(Colors.Azure)


        Dim btn As New Label

        btn.Foreground = New SolidColorBrush(Colors.Azure)
        btn.Content = ("More info...")

        btn.VerticalAlignment = VerticalAlignment.Stretch
        btn.VerticalAlignment = VerticalAlignment.Stretch
        btn.Margin = New Thickness(8)
        btn.FontSize = 14

        ' Children added earlier are drawn beneath later ones, so the label lies under the
        ' MainBorder, the overlay and the Selector that follow.
        rGrid.Children.Add(btn)

        tool.Children.Add(info)

        rGrid.Children.Add(b)
        rGrid.Children.Add(tool)


        ' The Selector covers the card inside a margin of 4. Opacity 0 hides it, but opacity does
        ' not turn off hit testing, so with a background set it still receives the card's mouse
        ' hits first.
        Dim selectorGrid As New Grid
        selectorGrid.VerticalAlignment = VerticalAlignment.Stretch
        selectorGrid.HorizontalAlignment = HorizontalAlignment.Stretch
        selectorGrid.Background = New SolidColorBrush(Colors.White)
        selectorGrid.Margin = New Thickness(4)
        selectorGrid.Opacity = 0
        selectorGrid.Name = ("Selector")

        rGrid.Children.Add(selectorGrid)


        ' A fresh NameScope per card lets every card register the same names without collision;
        ' RegisterName throws on a name repeated within one scope, so each name appears once per
        ' card.
        NameScope.SetNameScope(rGrid, New NameScope)
        rGrid.RegisterName("MainBorder", b)
        rGrid.RegisterName("CommentGrid", tool)
        rGrid.RegisterName("BorderImage", c)
        rGrid.RegisterName("Selector", selectorGrid)
        rGrid.RegisterName("OriginalImage", img)
        ' The gallery's tile handlers reach the same parts by these names.
        rGrid.RegisterName("grdGal_Item", selectorGrid)
        rGrid.RegisterName("grdGal_ItemSelectedDetail", tool)
        rGrid.RegisterName("aicCam_Image", img)

        ' The Grid is returned typed as Object, so a caller needs a cast to use it as a UIElement.
        Return rGrid

    End Function


    ''' <summary>
    ''' Builds a card from a file in the download folder; index goes onto the tooltipPlaceHolder's
    ''' Tag, reachable by that name.
    ''' </summary>
    Public Function BuildImageCardWithPath(ByVal fileName As String, ByVal index As Integer) As Object

        Dim c As Border, tool As Grid
        Dim bmConv As BrushConverter
        Dim bi As New BitmapImage
        Dim img As New Image
        Dim rGrid As New Grid
        Dim destinationPath As String
        bi.BeginInit()
        ' The file name is appended with no separator, so the folder string must end with one:
        ' "C:\dl\" plus "a.jpg" gives "C:\dl\a.jpg".
        destinationPath = pathProvider.GetDownloadFolder() + fileName


        ' OnLoad reads the whole file into memory at EndInit, so the file is not held open once
        ' the card exists. With DecodePixelHeight 200, the stored bitmap is 200 pixels high
        ' whatever the file's size.
        bi.CacheOption = BitmapCacheOption.OnLoad
        bi.DecodePixelHeight = 200
        bi.UriSource = New Uri(destinationPath)

        bi.EndInit()
        RenderOptions.SetBitmapScalingMode(bi, BitmapScalingMode.LowQuality)
        img.Source = bi
        img.Height = 200
        img.Margin = New Thickness(0)
        img.Name = ("OriginalImage")

        c = New Border
        c.BorderThickness = New Thickness(1)
        c.BorderBrush = Brushes.Black
        c.Name = ("BorderImage")
        c.Child = img
        c.BorderBrush = Nothing

        Dim b As New Border
        b.BorderThickness = New Thickness(3)
        b.BorderBrush = Brushes.Black
        b.CornerRadius = New CornerRadius(2)
        b.Name = ("MainBorder")
        b.Child = c
        b.Tag = ("nonselected")
        b.BorderBrush = Nothing

        rGrid.Height = 200
        rGrid.Margin = New Thickness(5)
        rGrid.HorizontalAlignment = HorizontalAlignment.Left
        rGrid.VerticalAlignment = VerticalAlignment.Top
        rGrid.ShowGridLines = True
        bmConv = New BrushConverter
        rGrid.Background = Nothing
        rGrid.Tag = ("nonselected")
        rGrid.Cursor = Cursors.Hand
        rGrid.Focusable = True

        tool = New Grid
        tool.Height = 100
        tool.HorizontalAlignment = HorizontalAlignment.Stretch
        tool.VerticalAlignment = VerticalAlignment.Bottom
        tool.Margin = New Thickness(5, 5, 5, 5)
        tool.Background = New SolidColorBrush(Colors.Black)
        tool.Opacity = 0.5
        tool.Visibility = Visibility.Hidden
        ' Only the file name, not the resolved path, is kept on the Tag.
        tool.Tag = fileName

        ' An empty, childless grid whose Tag carries index; it is registered as
        ' tooltipPlaceHolder.
        Dim tt As New Grid
        tt.Name = "tooltipPlaceHolder"

        tt.Tag = index

        tool.Children.Add(tt)


        rGrid.Children.Add(b)
        rGrid.Children.Add(tool)

        Dim selectorGrid As New Grid
        selectorGrid.VerticalAlignment = VerticalAlignment.Stretch
        selectorGrid.HorizontalAlignment = HorizontalAlignment.Stretch
        selectorGrid.Background = New SolidColorBrush(Colors.White)
        selectorGrid.Margin = New Thickness(4)
        selectorGrid.Opacity = 0
        selectorGrid.Name = ("Selector")

        rGrid.Children.Add(selectorGrid)


        ' This card registers no BorderImage and none of the grdGal_ aliases, so lookups of those
        ' names on it return Nothing.
        NameScope.SetNameScope(rGrid, New NameScope)
        rGrid.RegisterName("CommentGrid", tool)
        rGrid.RegisterName("MainBorder", b)
        rGrid.RegisterName("tooltipPlaceHolder", tt)
        rGrid.RegisterName("OriginalImage", img)
        rGrid.RegisterName("Selector", selectorGrid)


        Return rGrid

    End Function


    ''' <summary>
    ''' Builds a card for a downloaded file with a title band. fileName resolves against the
    ''' download folder as in BuildImageCardWithPath, and itemId is put on both the
    ''' tooltipPlaceHolder and the title text.
    ''' </summary>
    Public Function BuildDetailCard(ByVal fileName As String, ByVal position As Integer, ByVal itemId As Integer, ByVal title As String) As Object

        Dim c As Border, tool As Grid
        Dim bmConv As BrushConverter
        Dim bi As New BitmapImage
        Dim img As New Image
        Dim rGrid As New Grid
        Dim destinationPath As String


        bi.BeginInit()
        destinationPath = pathProvider.GetDownloadFolder() + fileName


        bi.UriSource = New Uri(destinationPath)
        bi.DecodePixelHeight = 200

        bi.EndInit()

        img.Source = bi
        img.Height = 200
        img.Margin = New Thickness(0)

        c = New Border
        c.BorderThickness = New Thickness(1)
        c.BorderBrush = Brushes.Black
        c.Name = ("BorderImage")
        c.Child = img
        c.BorderBrush = Nothing

        Dim b As New Border
        b.BorderThickness = New Thickness(3)
        b.BorderBrush = Brushes.Black
        b.CornerRadius = New CornerRadius(2)
        b.Name = ("MainBorder")
        b.Child = c
        b.Tag = ("nonselected")
        b.BorderBrush = Nothing

        rGrid.ToolTip = "Click on me"
        rGrid.Height = 200 + 4
        rGrid.Margin = New Thickness(2)
        rGrid.HorizontalAlignment = HorizontalAlignment.Left
        rGrid.VerticalAlignment = VerticalAlignment.Top
        rGrid.ShowGridLines = True

        bmConv = New BrushConverter
        rGrid.Background = Nothing
        rGrid.Tag = ("nonselected")
        rGrid.Cursor = Cursors.Hand
        rGrid.Name = ("BTNBorderAnimation")
        rGrid.Focusable = True

        tool = New Grid
        tool.Height = 100

        tool.HorizontalAlignment = HorizontalAlignment.Stretch
        tool.VerticalAlignment = VerticalAlignment.Bottom
        tool.Margin = New Thickness(5, 5, 5, 5)
        ' With no background brush, the overlay is see-through and its empty area takes no mouse
        ' hits.
        tool.Background = Nothing
        tool.Opacity = 0.5
        tool.Visibility = Visibility.Hidden
        tool.Tag = fileName


        Dim tt As New Grid
        tt.Name = "tooltipPlaceHolder"


        tt.Tag = itemId

        ' The title band is bottom-aligned and 120 wide. It is hidden when title is Nothing or
        ' empty, yet it stays in layout and stays registered.
        Dim rr As New Grid
        rr.VerticalAlignment = VerticalAlignment.Bottom
        rr.HorizontalAlignment = HorizontalAlignment.Stretch


        rr.Width = 120
        rr.Name = ("descriptionPlaceHolder")
        rr.Tag = title
        rr.Margin = New Thickness(5, 5, 5, 5)
        rr.Background = New SolidColorBrush(Colors.Black)
        ' The opacity is set on the brush, not on the grid, so only the black background is dimmed
        ' and the text stays fully opaque.
        rr.Background.Opacity = 0.5
        If String.IsNullOrEmpty(title) Then
            rr.Visibility = Visibility.Hidden

        End If
        Dim j As New TextBlock

        j.HorizontalAlignment = HorizontalAlignment.Stretch
        j.TextWrapping = TextWrapping.Wrap
        ' img.Width was never set, so this copies NaN, which means automatic width; the text then
        ' wraps inside the band's 120-pixel width.
        j.Width = img.Width

        ' A Nothing or empty title yields "Blog title: " alone, but the band is hidden in that
        ' case.
        j.Text = "Blog title: " + title
        j.Background = Brushes.Transparent

        j.Foreground = New SolidColorBrush(Colors.WhiteSmoke)
        ' The item id also sits on the text block's Tag, readable from an event whose source is
        ' the text itself.
        j.Tag = itemId

        rr.Focusable = False

        rr.Children.Add(j)
        tool.Children.Add(tt)
        rGrid.Children.Add(b)
        rGrid.Children.Add(tool)
        ' Added after the overlay, the band draws above the CommentGrid and below the Selector
        ' added next.
        rGrid.Children.Add(rr)

        Dim selectorGrid As New Grid
        selectorGrid.VerticalAlignment = VerticalAlignment.Stretch
        selectorGrid.HorizontalAlignment = HorizontalAlignment.Stretch
        selectorGrid.Background = New SolidColorBrush(Colors.White)
        selectorGrid.Margin = New Thickness(4)
        selectorGrid.Opacity = 0
        selectorGrid.Name = ("Selector")

        rGrid.Children.Add(selectorGrid)

        NameScope.SetNameScope(rGrid, New NameScope)
        rGrid.RegisterName("MainBorder", b)
        rGrid.RegisterName("CommentGrid", tool)
        rGrid.RegisterName("tooltipPlaceHolder", tt)
        rGrid.RegisterName("descriptionPlaceHolder", rr)
        rGrid.RegisterName("Selector", selectorGrid)

        Return rGrid

    End Function


    ''' <summary>
    ''' Builds a text-only card the size of the image cards. An Image with no source keeps the
    ''' 200-pixel slot, and the title band stays visible even for an empty title.
    ''' </summary>
    Public Function BuildTextCard(ByVal position As Integer, ByVal itemId As Integer, ByVal title As String) As Object

        Dim c As Border, tool As Grid
        Dim bmConv As BrushConverter
        Dim img As New Image
        Dim rGrid As New Grid

        img.Source = Nothing

        img.Height = 200
        img.Margin = New Thickness(0)

        c = New Border
        c.BorderThickness = New Thickness(1)
        c.BorderBrush = Brushes.Black
        c.Name = ("BorderImage")
        c.Child = img
        c.BorderBrush = Nothing

        Dim b As New Border
        b.BorderThickness = New Thickness(3)
        b.BorderBrush = Brushes.Black
        b.CornerRadius = New CornerRadius(2)
        b.Name = ("MainBorder")
        b.Child = c
        b.Tag = ("nonselected")
        b.BorderBrush = Nothing

        rGrid.ToolTip = ""
        rGrid.Height = 200 + 4
        rGrid.Margin = New Thickness(2)
        rGrid.HorizontalAlignment = HorizontalAlignment.Left
        rGrid.VerticalAlignment = VerticalAlignment.Top
        rGrid.ShowGridLines = True

        bmConv = New BrushConverter
        rGrid.Background = Nothing
        rGrid.Tag = ("nonselected")
        rGrid.Cursor = Cursors.Hand
        rGrid.Name = ("BTNBorderAnimation")
        rGrid.Focusable = True

        tool = New Grid
        tool.Height = 100
        tool.HorizontalAlignment = HorizontalAlignment.Stretch
        tool.VerticalAlignment = VerticalAlignment.Bottom
        tool.Margin = New Thickness(5, 5, 5, 5)
        tool.Background = Nothing
        tool.Opacity = 0.5
        tool.Visibility = Visibility.Hidden
        ' No file backs this card, so the overlay's Tag is the empty string rather than a file
        ' name.
        tool.Tag = String.Empty

        Dim tt As New Grid

        tt.Name = ("tooltipPlaceHolder")
        tt.Tag = itemId

        Dim rr As New Grid

        rr.VerticalAlignment = VerticalAlignment.Bottom
        rr.HorizontalAlignment = HorizontalAlignment.Stretch


        rr.Name = ("descriptionPlaceHolder")
        rr.Tag = title
        rr.Width = 170
        ' 194 is 200 minus 6. Adding the margin of 5 above and below gives 204, the card's Height
        ' of 200 plus 4.
        rr.Height = 200 - 6
        rr.Margin = New Thickness(5, 5, 5, 5)
        rr.Background = New SolidColorBrush(Colors.Black)
        rr.Background.Opacity = 0.5


        Dim j As New TextBlock

        j.HorizontalAlignment = HorizontalAlignment.Stretch
        j.TextWrapping = TextWrapping.Wrap
        j.Width = img.Width

        j.Text = "Blog title: " + title
        j.Background = Brushes.Transparent
        j.Foreground = New SolidColorBrush(Colors.WhiteSmoke)
        j.Tag = itemId

        rr.Focusable = False
        rr.Children.Add(j)

        tool.Children.Add(tt)

        rGrid.Children.Add(b)
        rGrid.Children.Add(tool)
        rGrid.Children.Add(rr)

        Dim selectorGrid As New Grid
        selectorGrid.VerticalAlignment = VerticalAlignment.Stretch
        selectorGrid.HorizontalAlignment = HorizontalAlignment.Stretch
        selectorGrid.Background = New SolidColorBrush(Colors.White)
        selectorGrid.Margin = New Thickness(4)
        selectorGrid.Opacity = 0
        selectorGrid.Name = ("Selector")

        rGrid.Children.Add(selectorGrid)


        NameScope.SetNameScope(rGrid, New NameScope)
        rGrid.RegisterName("MainBorder", b)
        rGrid.RegisterName("CommentGrid", tool)
        rGrid.RegisterName("tooltipPlaceHolder", tt)
        rGrid.RegisterName("descriptionPlaceHolder", rr)
        rGrid.RegisterName("Selector", selectorGrid)


        Return rGrid

    End Function

    ''' <summary>
    ''' Builds a panel with no image and no Selector: a read-only TextBox in the title band under a
    ''' thin black frame, on a background brush parsed from a resource string.
    ''' </summary>
    Public Function BuildTextPanel(ByVal position As Integer, ByVal itemId As Integer, ByVal title As String) As Object

        Dim bmConv As BrushConverter
        Dim tt As Grid, tool As Grid
        Dim rGrid As New Grid
        Dim b As Border
        Dim rr As Grid
        Dim tb As TextBox

        rGrid.ToolTip = "Click on me"
        rGrid.Height = 200 + 4
        rGrid.Margin = New Thickness(2)
        rGrid.HorizontalAlignment = HorizontalAlignment.Left
        rGrid.VerticalAlignment = VerticalAlignment.Top
        rGrid.ShowGridLines = True

        bmConv = New BrushConverter
        ' BrushConverter.ConvertFrom parses the returned string as a brush and throws if it cannot
        ' be parsed.
        rGrid.Background = CType(bmConv.ConvertFrom(ResourceStrings.DecodeString(-1084474834)), Brush)
        rGrid.Tag = ("nonselected")
        rGrid.Cursor = Cursors.Hand
        rGrid.Name = ("BTNBorderAnimation")

        rr = New Grid

        rr.VerticalAlignment = VerticalAlignment.Bottom
        rr.HorizontalAlignment = HorizontalAlignment.Stretch
        ' 172 leaves 2 pixels beside the 170-wide text box.
        rr.Width = 172

        rr.Name = ("descriptionPlaceHolder")
        rr.Tag = title
        rr.Margin = New Thickness(5, 5, 5, 5)
        rr.Background = New SolidColorBrush(Colors.Black)
        rr.Background.Opacity = 0.5

        tb = New TextBox
        tb.HorizontalAlignment = HorizontalAlignment.Stretch
        tb.TextWrapping = TextWrapping.Wrap
        tb.Width = 170
        tb.Height = 200
        tb.Text = "Blog title: " + title
        ' Read-only and not focusable, so the title can be neither edited nor tabbed into while
        ' still wrapping.
        tb.IsReadOnly = True
        tb.Background = Brushes.Transparent

        tb.Foreground = New SolidColorBrush(Colors.WhiteSmoke)
        tb.Tag = itemId

        tb.BorderThickness = New Thickness(0)
        tb.Focusable = False

        rr.Children.Add(tb)

        ' The frame has no child and no background, so it draws only its 1-pixel stroke over the
        ' band and takes mouse hits only on that stroke.
        b = New Border
        b.BorderThickness = New Thickness(1)
        b.BorderBrush = Brushes.Black
        b.Name = ("MainBorder")
        b.Tag = ("nonselected")

        tool = New Grid
        tool.Height = 100
        tool.HorizontalAlignment = HorizontalAlignment.Stretch
        tool.VerticalAlignment = VerticalAlignment.Bottom
        tool.Margin = New Thickness(5, 5, 5, 5)
        tool.Background = New SolidColorBrush(Colors.Black)
        tool.Opacity = 0.5
        tool.Visibility = Visibility.Hidden
        tool.Tag = String.Empty

        tt = New Grid

        tt.Name = ("tooltipPlaceHolder")
        tt.Tag = itemId

        tool.Children.Add(tt)

        ' The stacking order is band at the bottom, frame over it, hidden overlay on top; no
        ' Selector covers this card.
        rGrid.Children.Add(rr)
        rGrid.Children.Add(b)
        rGrid.Children.Add(tool)

        NameScope.SetNameScope(rGrid, New NameScope)
        rGrid.RegisterName("MainBorder", b)
        rGrid.RegisterName("CommentGrid", tool)
        rGrid.RegisterName("tooltipPlaceHolder", tt)
        rGrid.RegisterName("descriptionPlaceHolder", rr)


        Return rGrid

    End Function

    ''' <summary>
    ''' A retweeter tile: the tweet's image (retweeterImage), a black shade over it (retweeterShade, opacity 0) and a
    ''' marker (retweeterMarker, hidden) whose Tag is the tweet id.
    ''' </summary>
    Public Function BuildRetweeterTile(ByVal imageUrl As String, ByVal tweetId As String) As Object

        Dim bi As New BitmapImage
        bi.BeginInit()
        ' New Uri throws on a relative or malformed imageUrl before the tile exists.
        bi.UriSource = New Uri(imageUrl)
        bi.EndInit()

        Dim img As New Image
        img.Source = bi
        ' 150 high, against the 200 of the gallery cards; the width follows the image's aspect
        ' ratio.
        img.Height = 150
        img.Margin = New Thickness(0)

        Dim shade As New Grid
        shade.Background = New SolidColorBrush(Colors.Black)
        ' At opacity 0 the shade covers the image invisibly; raising its opacity darkens the
        ' picture beneath.
        shade.Opacity = 0

        Dim marker As New Grid
        marker.Background = New SolidColorBrush(Colors.WhiteSmoke)
        ' A 6-pixel strip along the tile's bottom edge.
        marker.Height = 6
        marker.VerticalAlignment = VerticalAlignment.Bottom
        marker.Visibility = Visibility.Hidden
        marker.Tag = tweetId

        ' Children stack in order: image, shade over it, marker on top.
        Dim tile As New RetweeterTile
        tile.Margin = New Thickness(5)
        tile.Cursor = Cursors.Hand
        tile.Focusable = True
        tile.Children.Add(img)
        tile.Children.Add(shade)
        tile.Children.Add(marker)

        ' This scope is what FindName in RetweeterTile's indexed Content searches, so the three
        ' part names resolve through this tile.
        NameScope.SetNameScope(tile, New NameScope)
        tile.RegisterName("retweeterImage", img)
        tile.RegisterName("retweeterShade", shade)
        tile.RegisterName("retweeterMarker", marker)

        Return tile

    End Function

    ''' <summary>
    ''' Returns Nothing until SetMainWindow has been called.
    ''' </summary>
    Public Function GetMainWindow() As WpfApplication1.MainWindow
        Return ownerWindow
    End Function

    Public Sub SetMainWindow(ByVal window As WpfApplication1.MainWindow)
        ownerWindow = window
    End Sub

    ''' <summary>
    ''' Returns the same instance the builders use, so changes made to it apply to later builds.
    ''' </summary>
    Public Function GetPathProvider() As RecordViewModel
        Return pathProvider
    End Function

    ''' <summary>
    ''' Later calls to BuildImageCardWithPath and BuildDetailCard use this provider; passing Nothing
    ''' makes them throw NullReferenceException when they ask for the folder.
    ''' </summary>
    Public Sub SetPathProvider(ByVal provider As RecordViewModel)
        pathProvider = provider
    End Sub

End Class

''' <summary>
''' A retweeter tile, shaped as the window reads it: the keyboard walks the retweeter panel's tiles as Grids, the
''' tile handlers read and set IsChecked (True until the tile is selected) and reach its parts as
''' Content("retweeterImage"), Content("retweeterShade") and Content("retweeterMarker"). Content without a part
''' name is a caption, which stays Nothing.
''' </summary>
Public NotInheritable Class RetweeterTile
    Inherits Grid

    ''' <summary>
    ''' Setting it changes nothing visible by itself; the shade and marker have to be updated
    ''' separately.
    ''' </summary>
    Public Property IsChecked As Boolean = True

    ''' <summary>
    ''' Overloads keeps this plain property beside the indexed Content of the same name; VB picks
    ''' between them by whether an argument is given.
    ''' </summary>
    Public Overloads Property Content As Object

    Public Overloads ReadOnly Property Content(ByVal partName As String) As Object
        Get
            ' FindName searches the nearest name scope, here the one BuildRetweeterTile attached.
            ' It returns Nothing for an unknown part name or for a tile built without that scope.
            Return FindName(partName)
        End Get
    End Property

End Class

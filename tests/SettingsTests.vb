Imports Janus.Windows.UI.Dock

''' <summary>
''' Each control on General Properties changes what the panels of the main window show.
''' </summary>
Public Class SettingsTests
    Inherits Window

    ''' <summary>
    ''' DoEvents first lets pending layout and painting take effect. A control with zero width or
    ''' height makes the Bitmap constructor throw. The caller disposes the image.
    ''' </summary>
    Private Shared Function Picture(ByVal control As Control) As Bitmap
        Application.DoEvents()
        Dim image As New Bitmap(control.Width, control.Height)
        control.DrawToBitmap(image, New Rectangle(Point.Empty, control.Size))
        Return image
    End Function

    ''' <summary>
    ''' The colour of a caption's background, right of its text.
    ''' </summary>
    Private Shared Function CaptionColor(ByVal panel As UIPanelBase) As Color
        Using image As Bitmap = Picture(Caption(panel))
            ' Samples the centre pixel of the caption's image.
            Return image.GetPixel(image.Width \ 2, image.Height \ 2)
        End Using
    End Function

    ''' <summary>
    ''' Picks each item of a combo in turn and gives what the look function reads for each.
    ''' </summary>
    Private Shared Function EachLook(Of T)(ByVal combo As ComboBox, ByVal look As Func(Of T)) As List(Of T)
        Dim seen As New List(Of T)
        ' The items are copied with ToList before the loop. Each item is selected, messages are
        ' pumped so the change takes effect, and then look is read. The combo is left on its last
        ' item.
        For Each item As Object In combo.Items.Cast(Of Object)().ToList()
            combo.SelectedItem = item
            Application.DoEvents()
            seen.Add(look())
        Next
        Return seen
    End Function

    <Fact>
    Public Sub PanelAppearanceRecoloursEveryPanel()
        Assert.Equal(3, Me.Form.cboAppearance.Items.Count)
        Dim looks = EachLook(Me.Form.cboAppearance, Function() Tuple.Create(CaptionColor(Me.Form.uipExtra), Me.Form.uipExtra.BackColor, CaptionColor(Me.Form.uipTaskPane)))
        ' Each of the three appearances gives a different triple of panel caption, panel back
        ' colour and group caption.
        Assert.Equal(3, looks.Distinct().Count())
        ' Under every appearance, a panel's caption and a group's caption share one colour.
        Assert.True(looks.All(Function(l) l.Item1 = l.Item3))
    End Sub

    <Fact>
    Public Sub InnerAreaStyleGivesThePanelBodiesTheirBorderAndBackground()
        Dim body As Control = Me.Form.uipExtraContainer.Parent
        Dim looks = EachLook(Me.Form.cboInnerStyle, Function() Tuple.Create(body.BackColor, body.Padding, Me.Form.uipExtraContainer.BackColor))
        ' Four distinct triples, so the inner styles give four different combinations of body
        ' colour, padding and container colour.
        Assert.Equal(4, looks.Distinct().Count())
        ' After the loop, whichever item comes last leaves the extra container white.
        Assert.Equal(Color.White, Me.Form.uipExtraContainer.BackColor)
    End Sub

    <Fact>
    Public Sub CaptionStyleChangesTheCaptionsOfPanelsWithoutAStyleOfTheirOwn()
        ' Read before the loop, so that the navigator can be shown to keep its caption height
        ' through every caption style.
        Dim navigatorHeight As Integer = Caption(Me.Form.uipOutlookNavigator).Height
        Dim looks = EachLook(Me.Form.cboCaptionStyle, Function() Tuple.Create(Caption(Me.Form.uipExtra).Height, CaptionColor(Me.Form.uipExtra)))
        Assert.Equal(3, looks.Distinct().Count())
        Assert.Equal(navigatorHeight, Caption(Me.Form.uipOutlookNavigator).Height)
    End Sub

    <Fact>
    Public Sub DefaultTabStyleChangesTheTabsOfTabGroups()
        Me.Form.uipTaskPane.GroupStyle = PanelGroupStyle.Tab
        ' The TabControl is looked up afresh on every call instead of once.
        Dim tabs = Function() Descendants(Me.Form.uipTaskPane).OfType(Of TabControl)().Single()
        Dim looks = EachLook(Me.Form.cboTabStyle, Function()
                                                   Using image As Bitmap = Picture(tabs())
                                                       Dim r As Rectangle = tabs().GetTabRect(1)
                                                       ' Samples a pixel 3 pixels inside the bottom-right
                                                       ' corner of the second tab.
                                                       Return image.GetPixel(r.Right - 3, r.Bottom - 3)
                                                   End Using
                                               End Function)
        Assert.Equal(4, looks.Distinct().Count())
    End Sub

    <Fact>
    Public Sub UseThemesDrawsTheCaptionButtonsThemedOrFlat()
        Assert.Equal(FlatStyle.Standard, CaptionButton(Me.Form.uipExtra, "Close").FlatStyle)
        Me.Form.chkUseThemes.Checked = False
        ' Turning themes off flattens the caption buttons of both panels and groups.
        Assert.Equal(FlatStyle.Flat, CaptionButton(Me.Form.uipExtra, "Close").FlatStyle)
        Assert.Equal(FlatStyle.Flat, CaptionButton(Me.Form.uipTaskPane, "Auto Hide").FlatStyle)
    End Sub

    <Fact>
    Public Sub ActiveCaptionStyleColoursTheActivePanelsCaption()
        Dim inactive As Color = CaptionColor(Me.Form.uipExtra)
        Press(Me.Form.uipExtraContainer)
        ' Pressing into the panel activates it, and its caption colour changes.
        Assert.NotEqual(inactive, CaptionColor(Me.Form.uipExtra))
        Me.Form.chkUseActiveCaption.Checked = False
        ' The panel is still active, yet with the option off its caption is back to the inactive
        ' colour.
        Assert.Equal(inactive, CaptionColor(Me.Form.uipExtra))
    End Sub

    <Fact>
    Public Sub CloseAndAutoHideCheckBoxesShowOrHideTheCaptionButtons()
        Me.Form.chkCloseButton.Checked = False
        ' Unchecking Close hides only the Close button and leaves Auto Hide visible.
        Assert.False(CaptionButton(Me.Form.uipExtra, "Close").Visible)
        Assert.True(CaptionButton(Me.Form.uipExtra, "Auto Hide").Visible)
        Me.Form.chkAutoHideButton.Checked = False
        Assert.False(CaptionButton(Me.Form.uipTaskPane, "Auto Hide").Visible)
        Me.Form.chkCloseButton.Checked = True
        ' The checkboxes act on groups as well as on panels.
        Assert.True(CaptionButton(Me.Form.uipTaskPane, "Close").Visible)
    End Sub

End Class

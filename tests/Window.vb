Imports System.Collections.Generic
Imports System.Reflection
Imports Janus.Windows.UI.Dock

''' <summary>
''' Opens MainForm as the program does and works its controls as a user's mouse would.
''' </summary>
Public MustInherit Class Window
    Implements IDisposable

    Protected ReadOnly Form As MainForm

    Protected Sub New()
        Me.Form = New MainForm()
        Me.Form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Me.Form.Dispose()
    End Sub

    ''' <summary>
    ''' The rows of the Events tab, as "Event Item".
    ''' </summary>
    Protected Function Rows() As String()
        Application.DoEvents()
        Return Me.Form.listView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & " " & i.SubItems(1).Text).ToArray()
    End Function

    Protected Shared Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {e})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Presses the left button on a control at a point of it, as a click does.
    ''' </summary>
    Protected Shared Sub Press(ByVal control As Control, Optional ByVal x As Integer = 5, Optional ByVal y As Integer = 5)
        Raise(control, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
    End Sub

    ''' <summary>
    ''' The auto-hide strip at an edge of the window.
    ''' </summary>
    Protected Function Strip(ByVal edge As DockStyle) As Control
        Return Me.Form.Controls.Cast(Of Control)().Single(Function(c) c.Dock = edge AndAlso TypeOf c IsNot UIPanelBase AndAlso TypeOf c IsNot Splitter)
    End Function

    Protected Shared Function Descendants(ByVal control As Control) As IEnumerable(Of Control)
        Return control.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Descendants(c)))
    End Function

    Protected Shared Function Caption(ByVal panel As UIPanelBase) As Control
        Return panel.Controls.Cast(Of Control)().First(Function(c) c.Dock = DockStyle.Top)
    End Function

    ''' <summary>
    ''' A caption button: "Close", "Auto Hide" or "Pick".
    ''' </summary>
    Protected Shared Function CaptionButton(ByVal panel As UIPanelBase, ByVal name As String) As Button
        Return Caption(panel).Controls.OfType(Of Button)().First(Function(b) b.AccessibleName = name)
    End Function

    ''' <summary>
    ''' Drags a panel by its caption and drops it at a point of the screen.
    ''' </summary>
    Protected Shared Sub Drag(ByVal panel As UIPanelBase, ByVal screenPoint As Point)
        Dim c As Control = Caption(panel)
        Press(c)
        Raise(c, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 40, 5, 0))
        Dim p As Point = c.PointToClient(screenPoint)
        Raise(c, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0))
    End Sub

End Class

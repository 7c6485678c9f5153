' Stand-in for the Janus Windows Forms controls (no registry here serves them), written from the
' calls in src/: only the members that src/ uses, doing their work through Windows Forms.
Namespace Janus.Windows.UI

    ''' <summary>
    ''' A yes/no setting; Default takes the value of the level above (group, then manager).
    ''' </summary>
    Public Enum InheritableBoolean
        [Default] = 0
        [True] = 1
        [False] = 2
    End Enum

    Public Enum TriState
        Empty = 0
        [True] = 1
        [False] = 2
    End Enum

    ''' <summary>
    ''' The look of a text: its colour (Empty keeps the control's) and whether it is bold.
    ''' </summary>
    Public Class FormatStyle
        Public Property ForeColor As Color = Color.Empty
        Public Property FontBold As TriState = TriState.Empty
    End Class

    ''' <summary>
    ''' The format styles of a tab: always, under the mouse and when selected.
    ''' </summary>
    Public Class StateStyles
        Public ReadOnly Property FormatStyle As New Global.Janus.Windows.UI.FormatStyle
        Public ReadOnly Property HotFormatStyle As New Global.Janus.Windows.UI.FormatStyle
        Public ReadOnly Property SelectedFormatStyle As New Global.Janus.Windows.UI.FormatStyle
    End Class

End Namespace

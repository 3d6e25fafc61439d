' Stand-in for the MetroSuite control library, which no package registry serves.
' Each control derives from the nearest Windows Forms control and holds only the members
' that Form1 and its designer use; the colour schemes are kept but not drawn, except by MetroSwitch.

Namespace Design
    Public Enum Style
        Light
    End Enum
End Namespace

Public Class MetroForm
    Inherits Form
End Class

''' <summary>A close box drawn at the right end of its area; a click on it closes the form.</summary>
Public Class MetroControlBox
    Inherits Control

    Public Property BoxMaximize As Boolean
    Public Property BoxMinimize As Boolean
    Public Property FormHeight As Integer
    Public Property FormWidth As Integer

    Private ReadOnly Property CloseBox As Rectangle
        Get
            Return New Rectangle(Width - 40, 0, 40, Height)
        End Get
    End Property

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        TextRenderer.DrawText(e.Graphics, "X", Font, CloseBox, Color.Black)
    End Sub

    Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
        MyBase.OnMouseClick(e)
        If CloseBox.Contains(e.Location) Then FindForm().Close()
    End Sub
End Class

Public Class MetroTabControl
    Inherits TabControl

    Public Class MainColorScheme
        Public Property BackColorTabPage As Color
        Public Property BorderColor As Color
        Public Property LineColor As Color
        Public Property NotSelectedTabColor1 As Color
        Public Property NotSelectedTabColor2 As Color
        Public Property NotSelectedTabColor3 As Color
        Public Property PolygonColor As Color
        Public Property SelectedTabColor1 As Color
        Public Property SelectedTabColor2 As Color
        Public Property SelectedTabColor3 As Color
    End Class

    Public Property ColorScheme As MainColorScheme
    Public Property DoAnimation As Boolean
    Public Property DrawPolygon As Boolean
    Public Property FontNotSelectedTabs As Font
    Public Property FontSelectedTab As Font
    Public Property SelectedTabBold As Boolean
    Public Property Speed As Integer

    Public Sub New()
        DrawMode = TabDrawMode.OwnerDrawFixed
    End Sub

    ''' <summary>Draws each tab header's text level, also when the tabs stand on the left.</summary>
    Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
        Dim headerFont As Font = If(e.Index = SelectedIndex, FontSelectedTab, FontNotSelectedTabs)
        TextRenderer.DrawText(e.Graphics, TabPages(e.Index).Text, If(headerFont, Font), e.Bounds, Color.Black)
    End Sub
End Class

Public Class MetroButton
    Inherits Button

    Public Class MainColorScheme
        Public Property BackgroundColorHover As Color
        Public Property BackgroundColorNormal As Color
        Public Property BackgroundColorPressed As Color
        Public Property BorderColor As Color
        Public Property BorderColorHover As Color
        Public Property BorderColorPressed As Color
    End Class

    Public Property ColorScheme As MainColorScheme
    Public Property Style As Design.Style
End Class

Public Class MetroLabel
    Inherits Label

    Public Property ForeColorHover As Color
    Public Property ForeColorNormal As Color
    Public Property UseHoverMode As Boolean
End Class

Public Class MetroLabelHeader
    Inherits MetroLabel
End Class

Public Class MetroLinkLabel
    Inherits LinkLabel
End Class

''' <summary>A two-way switch: a click flips Status; Left paints ColorLeft, Right paints ColorRight.</summary>
Public Class MetroSwitch
    Inherits Control

    Public Enum CurrentStatus
        Left
        Right
    End Enum

    Public Class MainColorScheme
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public Property BorderColorSwitch As Color
        Public Property ColorLeft As Color
        Public Property ColorRight As Color
        Public Property ColorSwitch As Color
        Public Property FillColor As Color
    End Class

    Private _status As CurrentStatus = CurrentStatus.Left
    Public Property ColorScheme As New MainColorScheme
    Public Property UseFixedSwitchSize As Boolean
    Public Property UseMiddleStatus As Boolean

    Public Property Status As CurrentStatus
        Get
            Return _status
        End Get
        Set(value As CurrentStatus)
            _status = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnClick(e As EventArgs)
        Status = If(Status = CurrentStatus.Left, CurrentStatus.Right, CurrentStatus.Left)
        MyBase.OnClick(e)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim knobWidth As Integer = Width \ 3
        Using fill As New SolidBrush(If(Status = CurrentStatus.Left, ColorScheme.ColorLeft, ColorScheme.ColorRight)),
              knob As New SolidBrush(ColorScheme.ColorSwitch)
            e.Graphics.FillRectangle(fill, ClientRectangle)
            e.Graphics.FillRectangle(knob, If(Status = CurrentStatus.Left, 0, Width - knobWidth), 0, knobWidth, Height)
        End Using
    End Sub
End Class

Public Class MetroTextBox
    Inherits TextBox

    Public Class MainColorScheme
        Public Property BorderColorHover As Color
        Public Property BorderColorNormal As Color
        Public Property MainColor As Color
    End Class

    Public Property BanChars As Boolean
    Public Property ColorScheme As MainColorScheme
    Public Property DefaultText As String
    Public Property DefaultTextColor As Color
    Public Property DefaultTextNormalForeColor As Color
    Public Property IllegalChars As List(Of Char)
    Public Property Style As Design.Style
    Public Property UseDefaultText As Boolean
End Class

Public Class MetroProgressbar
    Inherits ProgressBar

    Public Class MainColorScheme
        Public Property BackColorHover As Color
        Public Property BackColorNormal As Color
        Public Property BorderColor As Color
        Public Property ValueColor As Color
    End Class

    Public Property ColorScheme As MainColorScheme
    Public Property DrawBorders As Boolean
End Class

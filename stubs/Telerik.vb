' Stand-in for Telerik UI for WinForms, which no package registry serves here. Each Telerik
' control is a thin subclass of the WinForms control that does its work, with only the members
' that the program's forms and panels call.
Imports System.ComponentModel

Namespace Telerik.WinControls

    Public Class WindowsSettings
        Public Shared Property EnableRoundedCornersDefaultValue As Boolean
    End Class

    Public Enum BorderBoxStyle
        SingleBorder
        FourBorders
    End Enum

    ' One node of a control's element tree, reached through GetChildAt.
    Public Class RadElement
        Private ReadOnly children As New List(Of RadElement)

        Public Sub New(ParamArray childElements As RadElement())
            children.AddRange(childElements)
        End Sub

        Public Function GetChildAt(index As Integer) As RadElement
            Return children(index)
        End Function
    End Class

    Public Class VisualElement
        Inherits RadElement
        Public Property BackColor As Color
        Public Property SmoothingMode As Drawing2D.SmoothingMode
    End Class

    ' The root element of a control: the settings its designer gives for the whole control.
    Public Class RootRadElement
        ''' <summary>
        ''' These values are only stored in this stub and change nothing on the control. In Telerik,
        ''' the root element's settings shape, size and border the control.
        ''' </summary>
        Public Property ApplyShapeToControl As Boolean
        Public Property MaxSize As Size
        Public Property StretchVertically As Boolean
        Public Property BorderThickness As Padding
    End Class

End Namespace

Namespace Telerik.WinControls.Primitives

    Public Class BorderPrimitive
        Inherits VisualElement
        Public Property BoxStyle As BorderBoxStyle
        Public Property LeftWidth As Single = 1
        Public Property TopWidth As Single = 1
        Public Property RightWidth As Single = 1
        Public Property BottomWidth As Single = 1
    End Class

End Namespace

Namespace Telerik.WinControls.Themes

    Public Class TelerikMetroTheme
        Inherits Component
    End Class

    Public Class TelerikMetroBlueTheme
        Inherits Component
    End Class

End Namespace

Namespace Telerik.WinControls.UI.Data

    Public Class PositionChangedEventArgs
        Inherits EventArgs
    End Class

End Namespace

Namespace Telerik.WinControls.UI

    Public Class RadForm
        Inherits Form
        Implements ISupportInitialize
        Public Property ThemeName As String
        Public ReadOnly Property RootElement As New RootRadElement

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadLabel
        Inherits Label
        Implements ISupportInitialize
        Public Property ThemeName As String
        Public Property TextWrap As Boolean = True
        Public Property ShowItemToolTips As Boolean = True

        Public Sub New()
            AutoSize = True
        End Sub

        Public Property TextAlignment As ContentAlignment
            Get
                Return TextAlign
            End Get
            Set(value As ContentAlignment)
                TextAlign = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadButton
        Inherits Button
        Implements ISupportInitialize
        Public Property ThemeName As String

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadTextBox
        Inherits TextBox
        Implements ISupportInitialize
        Public Property ThemeName As String
        Public Property ShowClearButton As Boolean
        Public ReadOnly Property RootElement As New RootRadElement

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadProgressBar
        Inherits ProgressBar
        Implements ISupportInitialize
        Public Property ThemeName As String

        Public Property Value1 As Integer
            Get
                Return Value
            End Get
            Set(value As Integer)
                Me.Value = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' A combo box that keeps free text and raises SelectedIndexChanged on every index change,
    ' also one made in code.
    Public Class RadDropDownList
        Inherits ComboBox
        Implements ISupportInitialize
        Public Property ThemeName As String
        Public Property DropDownAnimationEnabled As Boolean

        ''' <summary>
        ''' These event args carry no position in this stub. Telerik's PositionChangedEventArgs
        ''' gives the new index through Position, so handlers here must read SelectedIndex.
        ''' </summary>
        Public Shadows Event SelectedIndexChanged(sender As Object, e As Data.PositionChangedEventArgs)

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent SelectedIndexChanged(Me, New Data.PositionChangedEventArgs)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' An on/off switch: a push-button check box that shows OnText or OffText; a click toggles it.
    Public Class RadToggleSwitch
        Inherits CheckBox
        Implements ISupportInitialize
        Private _onText As String = "ON"
        Private _offText As String = "OFF"
        Public Property ThemeName As String
        Public Event ValueChanged As EventHandler

        Public Sub New()
            Appearance = System.Windows.Forms.Appearance.Button
            TextAlign = ContentAlignment.MiddleCenter
            Text = _offText
        End Sub

        Public Property Value As Boolean
            Get
                Return Checked
            End Get
            Set(value As Boolean)
                Checked = value
            End Set
        End Property

        Public Property OnText As String
            Get
                Return _onText
            End Get
            Set(value As String)
                _onText = value
                ShowState()
            End Set
        End Property

        Public Property OffText As String
            Get
                Return _offText
            End Get
            Set(value As String)
                _offText = value
                ShowState()
            End Set
        End Property

        Private Sub ShowState()
            Text = If(Checked, _onText, _offText)
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            MyBase.OnCheckedChanged(e)
            ShowState()
            RaiseEvent ValueChanged(Me, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadPageView
        Inherits TabControl
        Implements ISupportInitialize
        Public Property ThemeName As String

        Public Property SelectedPage As RadPageViewPage
            Get
                Return CType(SelectedTab, RadPageViewPage)
            End Get
            Set(value As RadPageViewPage)
                SelectedTab = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadPageViewPage
        Inherits TabPage
        Public Property ItemSize As SizeF
    End Class

    ' A panel whose element tree holds, as in the designers, a border primitive at GetChildAt(0).GetChildAt(1).
    Public Class RadPanel
        Inherits Panel
        Implements ISupportInitialize
        ''' <summary>
        ''' The element tree is fixed here, and its colours and border widths are never drawn. In
        ''' Telerik, setting them repaints the panel.
        ''' </summary>
        Private ReadOnly root As New RadElement(New RadElement(New VisualElement, New Primitives.BorderPrimitive))

        Public Function GetChildAt(index As Integer) As RadElement
            Return root.GetChildAt(index)
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' A panel holding a scrolling container, PanelContainer, that fills it.
    Public Class RadScrollablePanel
        Inherits Panel
        Implements ISupportInitialize
        Public ReadOnly Property PanelContainer As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True}
        Public ReadOnly Property RootElement As New RootRadElement

        Public Sub New()
            Controls.Add(PanelContainer)
        End Sub

        Public Sub SuspendUpdate()
            SuspendLayout()
        End Sub

        Public Sub ResumeUpdate()
            ResumeLayout()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

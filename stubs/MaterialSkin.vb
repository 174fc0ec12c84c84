' Stand-in for the MaterialSkin.2 library, which NuGet does not serve here. It holds only the
' members that Thief Buddy uses: the controls are the standard Windows Forms ones with the extra
' properties that the designer sets, and MaterialSkinManager recolours every managed form at once
' when its Theme or ColorScheme is set.

Namespace MaterialSkin

    Public Enum MouseState
        HOVER
        DOWN
        OUT
    End Enum

    ''' <summary>Colours as RGB values.</summary>
    Public Enum Primary
        Teal700 = &H796B
        Grey800 = &H424242
    End Enum

    Public Enum Accent
        Teal700 = &H796B
        TealA700 = &HBFA5
    End Enum

    Public Enum TextShade
        WHITE = &HFFFFFF
        BLACK = &H212121
    End Enum

    Public Class ColorScheme
        Public ReadOnly PrimaryColor, DarkPrimaryColor, LightPrimaryColor, AccentColor, TextColor As Color

        Public Sub New(primary As Primary, darkPrimary As Primary, lightPrimary As Primary, accent As Accent, textShade As TextShade)
            PrimaryColor = ToColor(primary)
            DarkPrimaryColor = ToColor(darkPrimary)
            LightPrimaryColor = ToColor(lightPrimary)
            AccentColor = ToColor(accent)
            TextColor = ToColor(textShade)
        End Sub

        Private Shared Function ToColor(rgb As Integer) As Color
            Return Color.FromArgb(255, Color.FromArgb(rgb))
        End Function
    End Class

    Public Class MaterialSkinManager
        Public Enum Themes
            LIGHT
            DARK
        End Enum

        Public Enum fontType
            H3
            H5
            H6
            Subtitle1
            Button
        End Enum

        Public Shared ReadOnly Property Instance As New MaterialSkinManager()

        Private ReadOnly forms As New List(Of Form)
        Private themeValue As Themes = Themes.LIGHT
        Private schemeValue As New ColorScheme(Primary.Teal700, Primary.Teal700, Primary.Teal700, Accent.TealA700, TextShade.WHITE)

        Public Property Theme As Themes
            Get
                Return themeValue
            End Get
            Set(value As Themes)
                themeValue = value
                ApplyAll()
            End Set
        End Property

        Public Property ColorScheme As ColorScheme
            Get
                Return schemeValue
            End Get
            Set(value As ColorScheme)
                schemeValue = value
                ApplyAll()
            End Set
        End Property

        Public Sub AddFormToManage(form As Controls.MaterialForm)
            If Not forms.Contains(form) Then
                forms.Add(form)
                AddHandler form.Disposed, Sub() forms.Remove(form)
            End If
            Apply(form)
        End Sub

        Private Sub ApplyAll()
            For Each form In forms.ToArray()
                Apply(form)
            Next
        End Sub

        Private ReadOnly Property BackgroundColor As Color
            Get
                Return If(themeValue = Themes.DARK, Color.FromArgb(50, 50, 50), Color.FromArgb(242, 242, 242))
            End Get
        End Property

        Private ReadOnly Property CardColor As Color
            Get
                Return If(themeValue = Themes.DARK, Color.FromArgb(66, 66, 66), Color.White)
            End Get
        End Property

        Private ReadOnly Property TextColor As Color
            Get
                Return If(themeValue = Themes.DARK, Color.White, Color.FromArgb(33, 33, 33))
            End Get
        End Property

        Private Sub Apply(form As Form)
            form.BackColor = BackgroundColor
            form.ForeColor = TextColor
            Recolour(form.Controls)
            form.Invalidate(True)
        End Sub

        Private Sub Recolour(children As Control.ControlCollection)
            For Each child As Control In children
                If TypeOf child Is Controls.MaterialButton Then
                    Dim button = DirectCast(child, Controls.MaterialButton)
                    button.BackColor = If(button.UseAccentColor, schemeValue.AccentColor, schemeValue.PrimaryColor)
                    button.ForeColor = schemeValue.TextColor
                ElseIf TypeOf child Is Controls.MaterialLabel AndAlso DirectCast(child, Controls.MaterialLabel).UseAccent Then
                    child.ForeColor = schemeValue.AccentColor
                ElseIf TypeOf child Is Controls.MaterialCard OrElse TypeOf child Is Controls.MaterialSlider Then
                    child.BackColor = CardColor
                    child.ForeColor = TextColor
                ElseIf TypeOf child Is TabPage OrElse TypeOf child Is TextBoxBase OrElse TypeOf child Is ComboBox Then
                    child.BackColor = BackgroundColor
                    child.ForeColor = TextColor
                ElseIf TypeOf child Is Controls.MaterialLabel OrElse TypeOf child Is ButtonBase Then
                    child.ForeColor = TextColor
                End If
                Recolour(child.Controls)
            Next
        End Sub
    End Class

End Namespace

Namespace MaterialSkin.Controls

    ''' <summary>A form whose top strip shows the dark primary colour of the manager's scheme.</summary>
    Public Class MaterialForm
        Inherits Form

        Public Enum FormStyles
            ActionBar_None
            ActionBar_40
        End Enum

        Public ReadOnly Property SkinManager As MaterialSkinManager
            Get
                Return MaterialSkinManager.Instance
            End Get
        End Property

        Public Property FormStyle As FormStyles
        Public Property Sizable As Boolean = True
        Public Property DrawerTabControl As MaterialTabControl
        Public Property DrawerWidth As Integer
        Public Property DrawerIndicatorWidth As Integer
        Public Property DrawerAutoHide As Boolean
        Public Property DrawerAutoShow As Boolean
        Public Property DrawerBackgroundWithAccent As Boolean
        Public Property DrawerHighlightWithAccent As Boolean
        Public Property DrawerShowIconsWhenHidden As Boolean

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using strip As New SolidBrush(SkinManager.ColorScheme.DarkPrimaryColor)
                e.Graphics.FillRectangle(strip, 0, 0, ClientSize.Width, Padding.Top)
            End Using
        End Sub
    End Class

    ''' <summary>Draws its tab headers in the scheme's colours.</summary>
    Public Class MaterialTabControl
        Inherits TabControl
        Public Property Depth As Integer
        Public Property MouseState As MouseState

        Public Sub New()
            DrawMode = TabDrawMode.OwnerDrawFixed
        End Sub

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            Dim scheme = MaterialSkinManager.Instance.ColorScheme
            Using back As New SolidBrush(If(e.Index = SelectedIndex, scheme.AccentColor, scheme.DarkPrimaryColor)),
                  text As New SolidBrush(scheme.TextColor)
                e.Graphics.FillRectangle(back, e.Bounds)
                e.Graphics.DrawString(TabPages(e.Index).Text, Font, text, e.Bounds, New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center})
            End Using
        End Sub
    End Class

    Public Class MaterialButton
        Inherits Button

        Public Enum MaterialButtonType
            Text
            Outlined
            Contained
        End Enum

        Public Enum MaterialButtonDensity
            [Default]
            Dense
        End Enum

        Public Enum CharacterCasingEnum
            Normal
            Upper
        End Enum

        Public Property Depth As Integer
        Public Property MouseState As MouseState
        Public Property Icon As Image
        Public Property Type As MaterialButtonType
        Public Property Density As MaterialButtonDensity
        Public Property HighEmphasis As Boolean
        Public Property UseAccentColor As Boolean
        Public Property NoAccentTextColor As Color
        Public Property CharacterCasing As CharacterCasingEnum = CharacterCasingEnum.Upper

        Public Sub New()
            FlatStyle = FlatStyle.Flat
            FlatAppearance.BorderSize = 0
        End Sub
    End Class

    Public Class MaterialTextBox
        Inherits TextBox
        Public Property Depth As Integer
        Public Property MouseState As MouseState
        Public Property Hint As String
        Public Property LeadingIcon As Image
        Public Property TrailingIcon As Image
        Public Property UseTallSize As Boolean = True
        Public Property AnimateReadOnly As Boolean
    End Class

    Public Class MaterialLabel
        Inherits Label
        Public Property Depth As Integer
        Public Property MouseState As MouseState
        Public Property FontType As MaterialSkinManager.fontType
        Public Property HighEmphasis As Boolean
        Public Property UseAccent As Boolean
    End Class

    Public Class MaterialCard
        Inherits Panel
        Public Property Depth As Integer
        Public Property MouseState As MouseState
    End Class

    Public Class MaterialSwitch
        Inherits CheckBox
        Public Property Depth As Integer
        Public Property MouseState As MouseState
        Public Property MouseLocation As Point
        Public Property Ripple As Boolean
    End Class

    Public Class MaterialRadioButton
        Inherits RadioButton
        Public Property Depth As Integer
        Public Property MouseState As MouseState
        Public Property MouseLocation As Point
        Public Property Ripple As Boolean
    End Class

    ''' <summary>A drop-down list that draws its own items, as the designer asks for.</summary>
    Public Class MaterialComboBox
        Inherits ComboBox
        Public Property Depth As Integer
        Public Property MouseState As MouseState
        Public Property StartIndex As Integer
        Public Property AutoResize As Boolean
        Public Property UseTallSize As Boolean = True

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 Then
                Using text As New SolidBrush(e.ForeColor)
                    e.Graphics.DrawString(GetItemText(Items(e.Index)), e.Font, text, e.Bounds)
                End Using
            End If
            e.DrawFocusRectangle()
        End Sub
    End Class

    ''' <summary>A slider from RangeMin to ValueMax; a Value below RangeMin is taken as RangeMin.</summary>
    Public Class MaterialSlider
        Inherits TrackBar
        Public Property Depth As Integer
        Public Property MouseState As MouseState
        Public Property UseAccentColor As Boolean

        Public Property RangeMin As Integer
            Get
                Return Minimum
            End Get
            Set(value As Integer)
                Minimum = value
            End Set
        End Property

        Public Property ValueMax As Integer
            Get
                Return Maximum
            End Get
            Set(value As Integer)
                Maximum = value
            End Set
        End Property

        Public Shadows Property Value As Integer
            Get
                Return MyBase.Value
            End Get
            Set(value As Integer)
                MyBase.Value = Math.Max(value, Minimum)
            End Set
        End Property
    End Class

End Namespace

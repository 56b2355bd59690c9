' Stand-in for the MetroFramework control library (not served by any registry here): only the
' types and members that main.vb and main.Designer.vb use, each doing its work on plain
' Windows Forms controls.
Imports System.ComponentModel

Namespace Forms

    ''' <summary>
    ''' A form with the Metro header band: its Text is drawn as the title in the top 60 pixels,
    ''' which the default Padding keeps free of docked controls.
    ''' </summary>
    Public Class MetroForm
        Inherits Form

        Public Sub New()
            BackColor = Color.White
        End Sub

        Protected Overrides ReadOnly Property DefaultPadding As Padding
            Get
                Return New Padding(20, 60, 20, 20)
            End Get
        End Property

        ''' <summary>
        ''' False keeps the size fixed.
        ''' </summary>
        Public Property Resizable As Boolean
            Get
                Return FormBorderStyle = FormBorderStyle.Sizable
            End Get
            Set(value As Boolean)
                FormBorderStyle = If(value, FormBorderStyle.Sizable, FormBorderStyle.FixedSingle)
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using titleFont As New Font("Segoe UI Light", 18.0F)
                TextRenderer.DrawText(e.Graphics, Text, titleFont, New Point(20, 20), ForeColor)
            End Using
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub
    End Class

End Namespace

Namespace Controls

    Public Class MetroButton
        Inherits Button

        Public Sub New()
            ' Metro buttons keep their own small font instead of taking their container's.
            Font = New Font("Segoe UI", 8.25F)
            FlatStyle = FlatStyle.Flat
        End Sub

        Public Property UseSelectable As Boolean
            Get
                Return GetStyle(ControlStyles.Selectable)
            End Get
            Set(value As Boolean)
                SetStyle(ControlStyles.Selectable, value)
            End Set
        End Property
    End Class

    Public Class MetroLabel
        Inherits Label
    End Class

    Public Class MetroComboBox
        Inherits ComboBox

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
        End Sub

        Public Property UseSelectable As Boolean
            Get
                Return GetStyle(ControlStyles.Selectable)
            End Get
            Set(value As Boolean)
                SetStyle(ControlStyles.Selectable, value)
            End Set
        End Property
    End Class

    Public Class MetroProgressBar
        Inherits ProgressBar
    End Class

    ''' <summary>
    ''' A panel; the scrollbar settings are kept for the scrollbars a scrolling panel would draw.
    ''' </summary>
    Public Class MetroPanel
        Inherits Panel

        Public Property HorizontalScrollbarBarColor As Boolean
        Public Property HorizontalScrollbarHighlightOnWheel As Boolean
        Public Property HorizontalScrollbarSize As Integer
        Public Property VerticalScrollbarBarColor As Boolean
        Public Property VerticalScrollbarHighlightOnWheel As Boolean
        Public Property VerticalScrollbarSize As Integer
    End Class

    Public Class MetroContextMenu
        Inherits ContextMenuStrip

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    ''' <summary>
    ''' Draws the spinner's arc: Value of Maximum parts of the full circle.
    ''' </summary>
    Public Class MetroProgressSpinner
        Inherits Control

        Private _value As Integer

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public Property Maximum As Integer = 100

        Public Property Value As Integer
            Get
                Return _value
            End Get
            Set(value As Integer)
                _value = value
                Invalidate()
            End Set
        End Property

        Public Property UseSelectable As Boolean
            Get
                Return GetStyle(ControlStyles.Selectable)
            End Get
            Set(value As Boolean)
                SetStyle(ControlStyles.Selectable, value)
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Maximum <= 0 Then Return
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Using arcPen As New Pen(Color.DodgerBlue, 3)
                e.Graphics.DrawArc(arcPen, 2, 2, Width - 5, Height - 5, -90, 360.0F * Value / Maximum)
            End Using
        End Sub
    End Class

End Namespace

Namespace Drawing.Html

    ''' <summary>
    ''' A tooltip that, owner-drawn, draws its own background, border and text.
    ''' </summary>
    Public Class HtmlToolTip
        Inherits ToolTip

        Public Sub New()
            AddHandler Draw, AddressOf DrawTip
        End Sub

        Private Sub DrawTip(sender As Object, e As DrawToolTipEventArgs)
            e.DrawBackground()
            e.DrawBorder()
            e.DrawText()
        End Sub
    End Class

End Namespace

Public NotInheritable Class MetroMessageBox

    ''' <summary>
    ''' Shows a modal message box and returns the button pressed.
    ''' </summary>
    Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
        Return MessageBox.Show(owner, text, caption, buttons, icon)
    End Function

End Class

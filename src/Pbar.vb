' Draws a progress bar as a textured fill whose width follows a value from 0 to 100. Setting Value
' clamps it, stores it in percent and calls Invalidate, which leads to OnPaint. OnPaint scales
' percent to the control's width and tiles the PbarBGB resource image over that strip. The other
' properties store a flag or colour in the protected fields and also request a repaint.
Imports System.Drawing.Drawing2D
Imports System.ComponentModel

Public Class Pbar
    ''' <summary>
    ''' The Gradient property stores its on state as this pair being 170 and 50, and its off state
    ''' as both being 0.
    ''' </summary>
    Protected GradientYoN As Integer = 170
    Protected GradientYoN2 As Integer = 50
    Protected Gradient1 As Color = Color.White
    Protected Gradient2 As Color = Color.White
    Protected FontOrNot As Boolean = True
    Protected percent As Integer = 0

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.ForeColor = Color.LightGreen
        ' Add any initialization after the InitializeComponent() call.
        SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        UpdateStyles()
    End Sub
#Region "Properties"
    ''' <summary>
    ''' Out-of-range input is clamped rather than rejected, so 150 stores 100 and -5 stores 0; every
    ''' set repaints, even when the value is unchanged.
    ''' </summary>
    Property Value() As Integer
        Get
            Return percent

        End Get
        Set(ByVal Value As Integer)

            If Value < 0 Then
                Value = 0
            ElseIf Value > 100 Then
                Value = 100
            End If
            percent = Value

            Invalidate()

        End Set
    End Property
    Property PercentageShown() As Boolean

        Get
            If FontOrNot = True Then

                Return True

            Else

                Return False

            End If
        End Get
        Set(value As Boolean)
            FontOrNot = value
            Invalidate()

        End Set
    End Property
    Property Gradient() As Boolean

        Get

            ' Only the exact value 170 counts as on, which matches what the setter writes.
            If GradientYoN = 170 Then

                Return True

            Else

                Return False

            End If

        End Get
        Set(ByVal value As Boolean)

            If value = True Then

                GradientYoN = 170
                GradientYoN2 = 50

            Else

                GradientYoN = 0
                GradientYoN2 = 0

            End If

            Invalidate()
        End Set

    End Property

   
    Property GradientColor() As Color
        Get
            Return Gradient1
        End Get
        Set(ByVal value As Color)
            Gradient1 = value
            Invalidate()

        End Set
    End Property

#End Region

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        ' A new bitmap and brush are created on every paint, so both are disposed at the end of this method.
        Dim bg As Image = My.Resources.PbarBGB
        Dim gr As Brush = New TextureBrush(bg)
        ' The division is floating-point before scaling, so 37 percent of a 200-pixel control
        ' gives 74; CInt rounds halves to even, so 25 percent of 10 pixels gives 2.
        Dim w As Integer = CInt(percent / 100 * Width)
        With e.Graphics
            .SmoothingMode = SmoothingMode.HighSpeed
            .PixelOffsetMode = PixelOffsetMode.HighSpeed
            .InterpolationMode = InterpolationMode.High
            .CompositingQuality = CompositingQuality.HighSpeed

            .FillRectangle(gr, 0, 0, w, Height)

        End With
        gr.Dispose()
        bg.Dispose()

    End Sub

End Class

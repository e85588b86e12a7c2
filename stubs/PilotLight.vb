' Stand-in for an outside control: the HMI framework's pilot light, a lamp with a legend below it.

Namespace MfgControl.AdvancedHMI.Controls
    Public Enum OutputType
        MomentarySet
    End Enum

    Public Class PilotLight
        Inherits Control

        Public Enum LegendPlates
            Small
        End Enum

        Public Enum LightColors
            Red
            Green
            White
        End Enum

        Private m_Value As Boolean

        Public Property LegendPlate As LegendPlates
        Public Property LightColor As LightColors
        Public Property LightColorOff As LightColors
        Public Property OutputType As OutputType

        ''' <summary>
        ''' The lamp shows LightColor while True and LightColorOff while False.
        ''' </summary>
        Public Property Value As Boolean
            Get
                Return m_Value
            End Get
            Set(value As Boolean)
                m_Value = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim lampColor As Color = Color.FromName(If(Value, LightColor, LightColorOff).ToString())
            ' The lamp leaves room for two lines of legend below it.
            Dim size As Integer = Math.Max(1, Math.Min(Width, Height - 28) - 4)
            Dim lamp As New Rectangle((Width - size) \ 2, 2, size, size)
            Using fill As New SolidBrush(lampColor)
                e.Graphics.FillEllipse(fill, lamp)
            End Using
            e.Graphics.DrawEllipse(Pens.Gray, lamp)
            ' The legend stands on a light plate below the lamp.
            Dim plate As New Rectangle(0, Height - 26, Width, 26)
            e.Graphics.FillRectangle(Brushes.Gainsboro, plate)
            TextRenderer.DrawText(e.Graphics, Text, Font, plate, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            Invalidate()
            MyBase.OnTextChanged(e)
        End Sub
    End Class
End Namespace

Namespace AdvancedHMIControls
    Public Class PilotLight
        Inherits MfgControl.AdvancedHMI.Controls.PilotLight

        Public Property CommComponent As AdvancedHMIDrivers.ModbusBase
        Public Property PLCAddressClick As String
        Public Property PLCAddressText As String
        Public Property PLCAddressValue As String
        Public Property PLCAddressVisible As String
    End Class
End Namespace

' Partial Windows Forms class for a form that shows drive fault indicators as pilot lights, eight
' input check boxes, images, a poll information label, a ping button and a version label. All
' controls are declared WithEvents so handlers elsewhere in the class can attach to their events.
' The constructor builds the controls through InitializeComponent. Dispose releases the designer
' component container before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each pilot light stands for one drive fault or limit condition, such as under-voltage,
    ''' over-voltage, watchdog or short circuit.
    ''' </summary>
    Friend WithEvents PilotLightestopFault As AdvancedHMIControls.PilotLight
    Friend WithEvents PilotLightNegativeLimit As AdvancedHMIControls.PilotLight
    Friend WithEvents PilotLightI2T As AdvancedHMIControls.PilotLight
    Friend WithEvents PilotLightFlashErr As AdvancedHMIControls.PilotLight
    Friend WithEvents PilotLightDriveTemp As AdvancedHMIControls.PilotLight
    Friend WithEvents PilotLightUnderVoltage As AdvancedHMIControls.PilotLight
    Friend WithEvents PilotLightOverVolt As AdvancedHMIControls.PilotLight
    Friend WithEvents PilotLightWatchdog As AdvancedHMIControls.PilotLight
    Friend WithEvents PilotLightShortCircuit As AdvancedHMIControls.PilotLight
    Friend WithEvents Panel2 As Windows.Forms.Panel
    ''' <summary>
    ''' The eight input check boxes are numbered from 1 to 8 and declared in descending order.
    ''' </summary>
    Friend WithEvents CheckBoxInput8 As Windows.Forms.CheckBox
    Friend WithEvents CheckBoxInput7 As Windows.Forms.CheckBox
    Friend WithEvents CheckBoxInput6 As Windows.Forms.CheckBox
    Friend WithEvents CheckBoxInput5 As Windows.Forms.CheckBox
    Friend WithEvents CheckBoxInput4 As Windows.Forms.CheckBox
    Friend WithEvents CheckBoxInput3 As Windows.Forms.CheckBox
    Friend WithEvents CheckBoxInput2 As Windows.Forms.CheckBox
    Friend WithEvents CheckBoxInput1 As Windows.Forms.CheckBox
    Friend WithEvents Label16 As Windows.Forms.Label
    Friend WithEvents PictureBoxVendor As Windows.Forms.PictureBox
    Friend WithEvents PictureBoxModbus As Windows.Forms.PictureBox
    Friend WithEvents Panel3 As Windows.Forms.Panel
    Friend WithEvents LabelPollInformation As Windows.Forms.Label
    Friend WithEvents Label17 As Windows.Forms.Label
    Friend WithEvents ButtonPing As Windows.Forms.Button
    Friend WithEvents ToolTip1 As Windows.Forms.ToolTip
    Friend WithEvents LabelApplicationVersion As Windows.Forms.Label

    ' Setup variables for drive inputs and outputs
    Private enabledBit As Integer
    Private swStopBit As Integer
    Private startMotBit As Integer
    Private homeBit As Integer
    Private stopMotBit As Integer

    Private PollInfoCounter As Integer

    ''' <summary>
    ''' InitializeComponent must run before any control field is read, since the fields stay Nothing
    ''' until it creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base form is disposed in Finally, so it is released even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

' Stand-in for an outside part: the HMI framework's helper that ties the drivers to a form.

Namespace AdvancedHMIDrivers
    Public NotInheritable Class Utilities
        ''' <summary>
        ''' Stops the communication of each driver in the form's container while the form is hidden
        ''' and lets it run while the form shows.
        ''' </summary>
        Public Shared Sub StopComsOnHidden(components As IContainer, form As Form)
            For Each driver As ModbusBase In components.Components.OfType(Of ModbusBase)()
                driver.DisableSubscriptions = Not form.Visible
            Next
        End Sub
    End Class
End Namespace

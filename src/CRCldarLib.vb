Public Module CRCldarLib

    ' The date the calendar opens on; when it closes, the date chosen as dd/mm/yyyy, or "" after
    ' Cancela.
    Public CL_dData As String
    Public oLib As New CRLib80.CRLib
    Public oErro As New CRErro80.CRErro

    ' The library's public call: opens the calendar on dData and returns the date chosen.
    Public Function CL_fCalendario(ByVal dData As String) As String
        CL_dData = dData
        Using frmCalendar As New Calendar
            frmCalendar.ShowDialog()
        End Using
        Return CL_dData
    End Function

End Module

''' <summary>
''' The aircraft data set behind frmACSelect's WeightsArmsBindingSource. It holds the empty table
''' Weights_Arms; the registrations themselves are listed in frmACSelect.
''' </summary>
Public Class AircraftDataDataSet1
    Inherits System.Data.DataSet

    Public Sub New()
        Tables.Add("Weights_Arms")
    End Sub
End Class

Namespace AircraftDataDataSet1TableAdapters
    ''' <summary>
    ''' Table adapter for Weights_Arms. No screen fills the table, so it holds only its setting.
    ''' </summary>
    Public Class Weights_ArmsTableAdapter
        Inherits System.ComponentModel.Component

        Public Property ClearBeforeFill As Boolean
    End Class
End Namespace

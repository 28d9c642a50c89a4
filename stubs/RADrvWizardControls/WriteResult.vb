' Stand-in for the drive software's wizard framework (RADrvWizardControls): the outcome of writes
' to the drive. Adding two results joins their errors.
Public Class WriteResult
    Public ReadOnly Errors As New List(Of String)

    Public ReadOnly Property HasMajorErrors() As Boolean
        Get
            Return Errors.Count > 0
        End Get
    End Property

    Public Shared Operator +(ByVal first As WriteResult, ByVal second As WriteResult) As WriteResult
        Dim sum As New WriteResult
        sum.Errors.AddRange(first.Errors)
        sum.Errors.AddRange(second.Errors)
        Return sum
    End Operator
End Class

''' <summary>
''' Holds DBOperations, the Add or Edit mode that a form's OpMode takes.
''' </summary>
Public Module MyEnumarations

    Public Enum DBOperations
        Add
        Edit
    End Enum

End Module

''' <summary>
''' Contract with one parameterless method, CreateEmptyObject, which every implementer must provide.
''' </summary>
Public Interface NavBasic
    Sub CreateEmptyObject()
End Interface

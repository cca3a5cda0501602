''' <summary>
''' Holds one Public Double array that any code in the project can reach.
''' </summary>
Module Module1

    ''' <summary>
    ''' Bound 1024 gives 1025 elements, indexed 0 through 1024.
    ''' </summary>
    Public RxData(1024) As Double

End Module

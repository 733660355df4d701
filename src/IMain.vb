''' <summary>
''' Contract requiring implementers to supply three separate clearing routines, each callable on its
''' own.
''' </summary>
Public Interface IMain
    Sub Clear_IB()
    Sub Clear_Sub()
    Sub Clear_Data()
End Interface

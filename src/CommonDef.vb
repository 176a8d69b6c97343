''' <summary>
''' Declares Timer, a structure pairing public integer minute and second fields.
''' </summary>
Module CommonDef
Public Structure Timer
    Dim Min As Integer
    Dim Sec As Integer
End Structure


End Module

''' <summary>
''' Two values; an uninitialized eTname defaults to 0, which is central.
''' </summary>
Public Enum eTname
    central = 0
    local = 1
End Enum

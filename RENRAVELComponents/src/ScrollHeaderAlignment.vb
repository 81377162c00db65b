''' <summary>
''' Where a ScrollSelector docks its header: above the panels or below them.
''' </summary>
Public Enum ScrollHeaderAlignment
    Top
    Bottom
End Enum

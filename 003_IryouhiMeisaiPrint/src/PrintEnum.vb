''' <summary>
''' Choices for colour mode, copy kind and sheet category used by the printing code.
''' </summary>
Public Enum ChromaTypes
    Zero = 0
    NonZero = 1
End Enum

Public Enum CopyTypes
    Origin
    Duplicate
End Enum

Public Enum SheetCategories
    MainDocument
    ItemAdditional
    Reference
End Enum

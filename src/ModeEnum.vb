''' <summary>
''' Two modes; bearbeiten is 0, so an unset ModeEnum defaults to it.
''' </summary>
Public Enum ModeEnum
    bearbeiten = 0
    neu = 1
End Enum

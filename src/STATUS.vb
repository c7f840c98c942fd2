''' <summary>
''' Device status as stored in the Status column of the Devices table, set from the player panel.
''' </summary>
Public Enum STATUS
    OFF = 0
    PAUSE = 1
    OPERATIVE = 2
End Enum

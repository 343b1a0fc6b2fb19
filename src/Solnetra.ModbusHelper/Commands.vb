''' <summary>
''' Standard Modbus function codes that Comunicador sends.
''' </summary>
Public Enum CommandFunctionCode
    ReadHoldingRegisters = 3
End Enum

''' <summary>
''' The device's own commands, in Modbus's user-defined range of function codes (65 to 72).
''' </summary>
Public Enum CommandModoConfig
    Start = &H41
    [Stop] = &H42
    ComprobarSenal = &H43
End Enum

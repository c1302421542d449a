''' <summary>
''' A control that holds a command: a click on it runs Execute.
''' </summary>
Public Interface CmdHolder
    Sub Execute()
End Interface

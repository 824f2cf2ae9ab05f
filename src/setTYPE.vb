''' <summary>
''' mode of the tetromino set for the display:
'''   notUsed = not displayed.
'''   inLIB = inside the library (initial and final state)
'''   atSTAGE = the marker has been "dropped" on the board (final)
'''   asTEMP = hovering above the board
'''            till the time the left or right mouse button is clicked
''' </summary>
Public Enum setTYPE
    ''' <summary>
    ''' Zero is the default value of the enum, so a setTYPE field never assigned reads as notUsed.
    ''' </summary>
    notUsed = 0
    inLIB = 1
    atSTAGE = 2
    asTEMP = 3
End Enum

''' <summary>
''' Names three permitted code-set choices: only A, only B, or either.
''' </summary>
Public Enum CodeSetAllowed
    CodeA = 0
    CodeB = 1
    CodeAorB = 2
End Enum

''' <summary>
''' Doubles every single quote so text can sit inside a SQL string literal, e.g. it's becomes it''s.
''' On an error the message is shown and the text built so far is returned; a Nothing input fails on
''' Length and gives "".
''' </summary>
Public Class CSQLFunctions
    Public Function EscapeSpecialChars(ByVal sInput As String) As String
        Dim ch As Char
        Dim escQuote As Char = "'"c
        Dim i As Integer
        Dim result As String = ""
        Try
            For i = 0 To sInput.Length - 1
                ch = sInput.Substring(i, 1)
                Select Case ch
                    Case escQuote
                        result = result & escQuote & escQuote
                    Case Else
                        result = result + ch
                End Select
            Next
        Catch excep As Exception
            MsgBox(excep.Message, vbCritical, g_myAppConsts.MsgCaption)
        End Try
        Return result
    End Function


End Class

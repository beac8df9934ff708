''' <summary>
''' Pairs a key string with a value string, set only in the constructor; cPopulateCombo binds lists
''' to KeyName and ValueName by property name.
''' </summary>
Public Class KVP
    Private myKey As String
    Private myValue As String

    Public Sub New(ByVal strKeyName As String, ByVal strValueName As String)
        myKey = strKeyName
        myValue = strValueName
    End Sub

    Public ReadOnly Property KeyName() As String
        Get
            Return myKey
        End Get
    End Property

    Public ReadOnly Property ValueName() As String
        Get
            Return myValue
        End Get
    End Property

End Class

''' <summary>
''' Defines a class visible only inside its assembly, with no members or state.
''' </summary>
Friend Class PRIME_MainNew

End Class

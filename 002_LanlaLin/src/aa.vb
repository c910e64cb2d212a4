''' <summary>
''' Declares a class holding a single private Boolean field, dakai, which defaults to False.
''' </summary>
Class aa
    Dim dakai As Boolean
End Class

''' <summary>
''' Declares CustomToolBar as an empty class with no members or behaviour.
''' </summary>
Class CustomToolBar

End Class

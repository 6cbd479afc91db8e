''' <summary>
''' Declares an empty class that has no members or behaviour of its own.
''' </summary>
Class UserControl1

End Class

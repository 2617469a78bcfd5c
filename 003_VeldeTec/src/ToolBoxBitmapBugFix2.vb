''' <summary>
''' Declares an empty class with no members, accessible only within its own assembly.
''' </summary>
Friend Class ToolBoxBitmapBugFix2
End Class

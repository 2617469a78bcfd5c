' This class is just empty and used inside VeldeTec to fix a bug with VS.NET 2003 that prevents
' ToolBoxBitmap recource file to be loaded and used when using the same namespace in another assembly
' compiled into DLL and referenced in that assembly.

Class ToolBoxBitmapBugFix
End Class

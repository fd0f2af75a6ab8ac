''' <summary>
''' The program's changes, shown from the About page's Changelog link.
''' </summary>
Public Class WhatNew
End Class

''' <summary>
''' A small window that stays on top and shows the description of the tweak under the pointer;
''' App1's hover handlers write it while the window is visible.
''' </summary>
Public Class InfoBar
End Class

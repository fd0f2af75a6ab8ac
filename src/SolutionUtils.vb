''' <summary>
''' Shows fixed information message boxes that explain why tweaks may not take effect, and why
''' restore points and restoring defaults are not offered. Each shared sub makes a single MsgBox
''' call with Information style. They share no state and can be called in any order.
''' </summary>
Public Class SolutionUtils
    ''' <summary>
    ''' 重置文件资源管理器将应用大多数调整。
    ''' </summary>
    Public Shared Sub TweaksNotApplied()
        ' The three numbered paragraphs are separated by two vbNewLine breaks each, and the
        ' doubled quotes inside the literal display as quote marks.
        MsgBox("1. 要应用某些调整，需要重启文件资源管理器；而对于其他一些调整，则需要完全重启计算机。UWT 默认会重启文件资源管理器。" & vbNewLine & vbNewLine & "2. 您是否尝试同时应用来自多个部分的调整？如果是这样，则肯定无法正常工作。点击""应用调整""时，只会应用当前可见的调整。例如，如果您打开了""此电脑""部分，则只会应用在此部分中进行的调整。" & vbNewLine & vbNewLine & "3. 右键单击" & ChrW(&H200B) & ChrW(&H200B) & " UWT，然后按""以管理员身份运行""，以管理员身份运行 UWT。", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' 自 UWT 4.5 起，我们已停止在 Tweaker 中创建还原点。这是因为微软提供给开发者的 API 不可靠。使用这些 API，能否创建还原点是随机的。因此，我们不能依赖它们，因为这可能会给用户带来风险。
    ''' </summary>
    Public Shared Sub RestorePoints()
        ' The message repeats the summary text, so edit both together.
        MsgBox("自 UWT 4.5 起，我们已停止在 Tweaker 中创建还原点。这是因为微软提供给开发者的 API 不可靠。使用这些 API，能否创建还原点是随机的。因此，我们不能依赖它们，因为这可能会给用户带来风险。", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' 自 UWT 5 起，我们已停止提供恢复默认设置选项。之所以做出此决定，是因为 UWT 现已成为一个功能过于丰富的工具，并且在不同版本的 Windows 上恢复默认设置可能会产生意外影响。
    ''' </summary>
    Public Shared Sub RestoreDefaults()
        ' Two Environment.NewLine breaks put a blank line between the paragraphs.
        MsgBox("自 UWT 5 起，我们已停止提供恢复默认设置选项。之所以做出此决定，是因为 UWT 现已成为一个功能过于丰富的工具，并且在不同版本的 Windows 上恢复默认设置可能会产生意外影响。" & Environment.NewLine & Environment.NewLine & "我们建议一次应用几个调整，并观察是否存在意外影响。此外，这些调整仅适用于您点击""应用调整""后可见的部分。", MsgBoxStyle.Information)
    End Sub
End Class

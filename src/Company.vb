''' <summary>
''' Holds an empty company text constant and a Boolean switch that starts out enabled.
''' </summary>
Module Company
    Public Const Company_ = ""
    Public SuperNarrowEnable As Boolean = True
End Module

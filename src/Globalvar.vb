'program wide values
Module Globalvar
    'the program's version as text (major.minor.build), taken from the assembly's version
    Public ReadOnly ApplicationCoreVersion As String = Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString(3)
End Module

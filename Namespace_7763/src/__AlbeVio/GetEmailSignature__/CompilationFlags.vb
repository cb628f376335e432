Namespace __AlbeVio.GetEmailSignature__
''' <summary>
''' Const values are fixed at build time, so changing EnableCurrentDirectoryWrapper takes effect
''' only after the project is rebuilt.
''' </summary>
Public Module CompilationFlags
    ''' <summary>
    ''' Controls the compilation process of a Visual Basic expression.
    ''' Setting it to `False` results in the current directory in which
    ''' UiPath Studio was started to be used in file activities if no CurrentDirectory
    ''' is specified for the activity, while setting it to `True`
    ''' will use the current process directory.
    ''' The `False` option ensures backwards compatibility and should
    ''' not be changed in new projects.
    ''' </summary>
    Public Const EnableCurrentDirectoryWrapper As Boolean = True
End Module
End Namespace

'print choices made in PrintSet and read by frmMain.pdoc_PrintPage
Module GlobeVars
    'scale the image to the paper width, keeping its ratio
    Public scaled As Boolean = True
    'inset the printed image by 20 on each side
    Public border As Boolean = False
End Module

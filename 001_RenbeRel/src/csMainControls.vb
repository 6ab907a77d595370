' The program's shared controls and control helpers.
Public Module csMainControls

    ' The main window, parent of the screens the program opens.
    Public Property mxMdiParent As Form
End Module

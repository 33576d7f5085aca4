''' <summary>
''' Holds one shared frmMain instance, created with New, for project-wide access.
''' </summary>
Module Module1
    Public frm1 As New frmMain
End Module

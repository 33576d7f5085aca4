' Declares the frmRun form class, which adds no members here.
Option Explicit On
Public Class frmRun

End Class

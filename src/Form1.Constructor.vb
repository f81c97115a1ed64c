' Holds form-level state flags, all starting at zero, and builds the form's controls on
' construction.
Imports System.IO.Ports
Partial Public Class Form1
    Inherits Form

    Dim AUselector As Byte = 0

    Dim MerkerButtonGetSetting As Byte = 0
    Dim MarkerDataSafed As Byte = 0
    Dim MarkerDataTransfered = 0

    Public Sub New()
        InitializeComponent()
    End Sub

End Class

' A ListView that selects whole rows and paints double-buffered, and that asks uxtheme to draw its
' window in the Explorer style each time its handle is created.
Imports System.Runtime.InteropServices

Public Class AeroListView
    Inherits ListView

    Sub New()
        MyBase.New()
        FullRowSelect = True
        DoubleBuffered = True
    End Sub


    <DllImport("uxtheme.dll", CharSet:=CharSet.Unicode)>
    Private Shared Function SetWindowTheme(handle As IntPtr, subAppName As String, subIdList As String) As Integer
    End Function

    Protected Overrides Sub CreateHandle()
        MyBase.CreateHandle()
        Try
            ' This runs after the base call because the theme applies to an existing window
            ' handle.
            SetWindowTheme(Handle, "explorer", Nothing)
        Catch ex As Exception
        End Try
    End Sub

End Class

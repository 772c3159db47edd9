' Stand-in for the Adobe PDF ActiveX control (AxAcroPDFLib.AxAcroPDF), a renderer that is not rebuilt:
' a plain control that shows which file it was given.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace AxAcroPDFLib

    Public Class AxAcroPDF
        Inherits Label
        Implements ISupportInitialize

        Public Property OcxState As AxHost.State
        Public Property src As String
        Public Property View As String
        Public Property ShowToolbar As Boolean = True

        Public Function LoadFile(fileName As String) As Boolean
            src = fileName
            Text = "PDF: " & fileName
            Return IO.File.Exists(fileName)
        End Function

        Public Sub setView(viewMode As String)
            View = viewMode
        End Sub

        Public Sub setShowToolbar(showToolbar As Boolean)
            Me.ShowToolbar = showToolbar
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

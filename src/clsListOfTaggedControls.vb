' Walks the parent's control tree recursively in the constructor and gathers every nested control
' whose Tag is non-empty; getList then returns that collection.
Option Compare Text
Option Explicit On
Option Infer On

Public Class clsListOfTaggedControls
    Inherits List(Of System.Windows.Forms.Control)

    Dim MODULENAME As String = "SYSTEM"
    Private Lists As New List(Of System.Windows.Forms.Control)

    Public Sub New(ByVal parent As System.Windows.Forms.Control)
        MyBase.New()

        findTaggedControls(parent)
    End Sub

    Private Sub findTaggedControls(ByVal parentControl As Control)
        Try
            For Each childControl As Control In parentControl.Controls
                ' A Tag of Nothing compares equal to "" here, so untagged controls are skipped,
                ' and a tagged control is added before its children, giving parent-first order.
                If childControl.Tag <> "" Then
                    Lists.Add(childControl)
                End If
                If childControl.HasChildren Then
                    findTaggedControls(childControl)
                End If

            Next

        Catch ex As Exception
            ' An exception is logged and ends this level's walk, but controls already found stay
            ' listed.
            mySYS.log.addlog(ex.ToString, clsLog.Level.FATAL, MODULENAME)
        End Try
    End Sub

    Public Function getList() As List(Of System.Windows.Forms.Control)
        Return Lists
    End Function
End Class

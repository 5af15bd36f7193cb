Imports System.Reflection

''' <summary>
''' Answers the program's message boxes during a test: while a MsgBox runs its modal loop, a timer
''' records its text and closes it with the chosen result.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public Answer As DialogResult
    Private ReadOnly Ticker As New Timer With {.Interval = 50}

    Public Sub New(Optional ByVal answer As DialogResult = DialogResult.Yes)
        Me.Answer = answer
        AddHandler Ticker.Tick, AddressOf CloseMessageBoxes
        Ticker.Start()
    End Sub

    Private Sub CloseMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In New ArrayList(Application.OpenForms)
            Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If text IsNot Nothing AndAlso f.Visible Then
                Messages.Add(CStr(text.GetValue(f)))
                f.DialogResult = Answer
            End If
        Next
    End Sub

    Public ReadOnly Property Last As String
        Get
            Return If(Messages.Count = 0, "", Messages(Messages.Count - 1))
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub
End Class

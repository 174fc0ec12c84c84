' Stand-in for the Windows API Code Pack's common file dialogs, which NuGet does not serve here.
' CommonOpenFileDialog hands on to Windows Forms' FolderBrowserDialog or OpenFileDialog.

Namespace Microsoft.WindowsAPICodePack.Dialogs

    Public Enum CommonFileDialogResult
        None
        Ok
        Cancel
    End Enum

    Public Class CommonFileDialogFilter
        Friend ReadOnly Filter As String

        Public Sub New(displayName As String, extensionList As String)
            Filter = displayName & "|" & extensionList
        End Sub
    End Class

    Public Class CommonOpenFileDialog
        Implements IDisposable

        Public Property IsFolderPicker As Boolean
        Public Property InitialDirectory As String
        Public ReadOnly Property Filters As New List(Of CommonFileDialogFilter)
        Public Property FileName As String

        Public Function ShowDialog() As CommonFileDialogResult
            If IsFolderPicker Then
                Using dialog As New FolderBrowserDialog With {.SelectedPath = If(InitialDirectory, "")}
                    If dialog.ShowDialog() <> DialogResult.OK Then Return CommonFileDialogResult.Cancel
                    FileName = dialog.SelectedPath
                End Using
            Else
                Using dialog As New OpenFileDialog With {.InitialDirectory = InitialDirectory, .Filter = String.Join("|", Filters.Select(Function(f) f.Filter))}
                    If dialog.ShowDialog() <> DialogResult.OK Then Return CommonFileDialogResult.Cancel
                    FileName = dialog.FileName
                End Using
            End If
            Return CommonFileDialogResult.Ok
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace

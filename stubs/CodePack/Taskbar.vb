' Stand-in for the Windows API Code Pack's taskbar calls (Microsoft.WindowsAPICodePack.Taskbar):
' there is no Windows taskbar here. It keeps what it is given (the progress state, the jump list's
' categories and their links) and does nothing else.

Namespace Microsoft.WindowsAPICodePack.Taskbar

    Public Enum TaskbarProgressBarState
        NoProgress
    End Enum

    Public Class TaskbarManager
        Public Shared ReadOnly Property Instance As New TaskbarManager
        Public Property ProgressState As TaskbarProgressBarState

        Public Sub SetProgressState(ByVal state As TaskbarProgressBarState)
            ProgressState = state
        End Sub
    End Class

    Public Class JumpList
        Public ReadOnly Property Categories As New List(Of JumpListCustomCategory)

        Public Shared Function CreateJumpList() As JumpList
            Return New JumpList
        End Function

        Public Sub ClearAllUserTasks()
        End Sub

        Public Sub AddCustomCategories(ByVal ParamArray categories As JumpListCustomCategory())
            Me.Categories.AddRange(categories)
        End Sub

        Public Sub Refresh()
        End Sub
    End Class

    Public Class JumpListCustomCategory
        Public ReadOnly Property Name As String
        Public ReadOnly Property Items As New List(Of JumpListLink)

        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public Sub AddJumpListItems(ByVal ParamArray items As JumpListLink())
            Me.Items.AddRange(items)
        End Sub
    End Class

    Public Class JumpListLink
        Public ReadOnly Property Path As String
        Public Property Title As String
        Public Property Arguments As String

        Public Sub New(ByVal path As String, ByVal title As String)
            Me.Path = path
            Me.Title = title
        End Sub
    End Class

End Namespace

' Stand-in for the Windows taskbar jump list of Microsoft.WindowsAPICodePack, which is Windows's
' own and not served here. Written from Form1's WriteJumpList: Refresh writes what the taskbar
' would get to standard output, each category's name and each link's title and arguments.

Namespace Microsoft.WindowsAPICodePack.Shell

    Public Class IconReference
        Public Sub New(ByVal path As String, ByVal index As Integer)
            Me.Path = path
            Me.Index = index
        End Sub

        Public ReadOnly Property Path As String
        Public ReadOnly Property Index As Integer
    End Class

End Namespace

Namespace Microsoft.WindowsAPICodePack.Taskbar

    Public Class JumpListLink
        Public Sub New(ByVal path As String, ByVal title As String)
            Me.Path = path
            Me.Title = title
        End Sub

        Public ReadOnly Property Path As String
        Public Property Title As String
        Public Property Arguments As String
        Public Property IconReference As Shell.IconReference
    End Class

    Public Class JumpListCustomCategory
        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Name As String
        Public ReadOnly Property Links As New List(Of JumpListLink)

        Public Sub AddJumpListItems(ByVal ParamArray items As JumpListLink())
            Links.AddRange(items)
        End Sub
    End Class

    Public Class JumpList
        Private ReadOnly categories As New List(Of JumpListCustomCategory)

        Public Shared Function CreateJumpList() As JumpList
            Return New JumpList()
        End Function

        ''' <summary>
        ''' The real JumpList's ClearAllUserTasks removes only user tasks and leaves custom
        ''' categories. This stub clears the categories added by AddCustomCategories, so a later
        ''' Refresh prints none of them.
        ''' </summary>
        Public Sub ClearAllUserTasks()
            categories.Clear()
        End Sub

        Public Sub AddCustomCategories(ByVal ParamArray customCategories As JumpListCustomCategory())
            categories.AddRange(customCategories)
        End Sub

        Public Sub Refresh()
            For Each category As JumpListCustomCategory In categories
                Console.WriteLine(category.Name)
                For Each link As JumpListLink In category.Links
                    Console.WriteLine("  " & link.Title & " " & link.Arguments)
                Next
            Next
        End Sub
    End Class

End Namespace

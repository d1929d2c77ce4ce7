' Stand-in for the host program's library LMHypKernelWrp9 (the web-page creator's kernel), which
' can't be had here. It keeps what the plug-in reads and records the calls it makes to the host.
Namespace LMHypKernelWrp9

    ''' <summary>A link: the page or address, its parameter and, for gadget links, the gadget.</summary>
    Public Class CLMBranch
        Public Property LinkTo As String = ""
        Public Property Parameter As String = ""
        Public Property GadgetID As Integer

        Public Sub CopyTo(ByVal other As CLMBranch)
            other.LinkTo = LinkTo
            other.Parameter = Parameter
            other.GadgetID = GadgetID
        End Sub
    End Class

    Public Class CLMBranchClass
        Inherits CLMBranch
    End Class

    ''' <summary>The host's kernel: scene folder, settings and the calls that tell the host of a change.</summary>
    Public Class CLMKernel
        Public Property ScnPath As String = ""
        Public Property ForceSave As Boolean
        Public RegKeyBase As String = "Software\MenuSystemExample\"
        Public ApplicationLanguage As String = "en-US"
        Public ObjectWrapped As Integer
        Public GadgetIDs() As Integer = {}
        Public GadgetTitles() As String = {}
        ''' <summary>Every undo and reflect call, as "Name:argument", in order.</summary>
        Public Calls As New List(Of String)

        Public Sub GetRegKeyBase(ByRef keybase As String)
            keybase = RegKeyBase
        End Sub

        Public Sub GetListGadget(ByRef ids() As Integer, ByRef titles() As String)
            ids = GadgetIDs
            titles = GadgetTitles
        End Sub

        Public Sub GetAppliactionLanguage(ByRef lang As String)
            lang = ApplicationLanguage
        End Sub

        Public Sub GetObjectWrapped(ByRef value As Integer)
            value = ObjectWrapped
        End Sub

        Public Sub PushUndoModifyObject(ByVal obj As Object, ByVal grouped As Boolean)
            Calls.Add("PushUndoModifyObject:" & CStr(CallByName(obj, "ObjectName", CallType.Get)))
        End Sub

        Public Sub ReflectPropertyChange(ByVal objectName As String)
            Calls.Add("ReflectPropertyChange:" & objectName)
        End Sub

        Public Sub ReflectSizeChange(ByVal objectName As String)
            Calls.Add("ReflectSizeChange:" & objectName)
        End Sub
    End Class

End Namespace

Namespace LMUtilCOM9
    ' Stand-in for the host program's library LMUtilCOM9.
    Public Class CLMUtil
        ''' <summary>
        ''' A relative path is joined to base, an absolute one stays; either way in this system's
        ''' separators, so that the file functions and the image loaders both find it.
        ''' </summary>
        Public Function FileToAbsolutePath(ByVal base As String, ByVal path As String) As String
            If Not IO.Path.IsPathRooted(path) Then path = base & path
            Return path.Replace("\"c, IO.Path.DirectorySeparatorChar)
        End Function
    End Class
End Namespace

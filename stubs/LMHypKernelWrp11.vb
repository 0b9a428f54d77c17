' Stand-in for the host editor's kernel and its objects: records what the plug-in asks of its host.
Namespace LMHypKernelWrp11

    Public Class CLMKernel

        Private m_language As String

        ''' <summary>One line per call the plug-in made, in order.</summary>
        Public Calls As New List(Of String)

        Public Sub New(ByVal language As String)
            m_language = language
        End Sub

        Private Sub Record(ByVal line As String)
            Calls.Add(line)
            Console.WriteLine("kernel: " & line)
        End Sub

        Public Sub GetAppliactionLanguage(ByRef lang As String)
            lang = m_language
        End Sub

        Public Sub PushUndoPropertyBoolean(ByVal objectName As String, ByVal propertyName As String, ByVal value As Boolean, ByVal flag As Boolean)
            Record("PushUndoPropertyBoolean " & objectName & " " & propertyName & " " & value)
        End Sub

        Public Sub PushUndoPropertyLong(ByVal objectName As String, ByVal propertyName As String, ByVal value As Integer, ByVal flag As Boolean)
            Record("PushUndoPropertyLong " & objectName & " " & propertyName & " " & value)
        End Sub

        Public Sub PushUndoModifyObject(ByVal obj As CLMObject, ByVal flag As Boolean)
            Record("PushUndoModifyObject " & obj.objectname)
        End Sub

        Public Sub PlaceFloatingBoxs()
            Record("PlaceFloatingBoxs")
        End Sub

        Public Sub ReflectPropertyChange(ByVal objectName As String)
            Record("ReflectPropertyChange " & objectName)
        End Sub

        Public Sub ReflectSizeChange(ByVal objectName As String)
            Record("ReflectSizeChange " & objectName)
        End Sub

    End Class

    Public Class CLMObject

        Private m_kernel As CLMKernel

        Public objectname As String
        Public autoheight As Boolean
        Public min_height As Integer
        Public padding, padding_left, padding_top, padding_right, padding_bottom As Integer
        Public childs_align As String = ""

        Public Sub New(ByVal kernel As CLMKernel, ByVal name As String)
            m_kernel = kernel
            objectname = name
        End Sub

        Public Sub GetKernel(ByRef kernel As CLMKernel)
            kernel = m_kernel
        End Sub

    End Class

End Namespace

Namespace KernelManageObject

    ' Stand-in for the host's object manager: base class of a plug-in's object.
    Public Class CLMManageObject
    End Class

End Namespace

' Stand-in for the site builder's kernel, the host of this plug-in, which these machines lack.
' It keeps each call that it is told in order and writes it to the console.
Namespace LMHypKernelWrp11

    Public Class CLMKernel

        Public ReadOnly Calls As New List(Of String)
        Public Event Told(entry As String)
        Private ReadOnly m_language As String

        Public Sub New(language As String)
            m_language = language
        End Sub

        Public Sub GetAppliactionLanguage(ByRef language As String)
            language = m_language
        End Sub

        Public Sub PushUndoPropertyBoolean(objectName As String, propertyName As String, oldValue As Boolean, flag As Boolean)
            Record("PushUndoPropertyBoolean", objectName, propertyName, oldValue, flag)
        End Sub

        Public Sub PushUndoPropertyLong(objectName As String, propertyName As String, oldValue As Integer, flag As Boolean)
            Record("PushUndoPropertyLong", objectName, propertyName, oldValue, flag)
        End Sub

        Public Sub PushUndoModifyObject(obj As CLMObject, flag As Boolean)
            Record("PushUndoModifyObject", obj.objectname, flag)
        End Sub

        Public Sub PlaceFloatingBoxs()
            Record("PlaceFloatingBoxs")
        End Sub

        Public Sub ReflectPropertyChange(objectName As String)
            Record("ReflectPropertyChange", objectName)
        End Sub

        Public Sub ReflectSizeChange(objectName As String)
            Record("ReflectSizeChange", objectName)
        End Sub

        Private Sub Record(ParamArray parts() As Object)
            Dim entry As String = String.Join(" ", parts)
            Calls.Add(entry)
            Console.WriteLine(entry)
            RaiseEvent Told(entry)
        End Sub

    End Class

    ''' <summary>
    ''' One object of the page, with the values that the property classes read and write.
    ''' </summary>
    Public Class CLMObject

        Public objectname As String
        Public autoheight As Boolean
        Public min_height As Integer
        Public padding, padding_left, padding_top, padding_right, padding_bottom As Integer
        Public childs_align As String = ""
        ''' <summary>The HTML that the object's manage object generates; the host renders it.</summary>
        Public html As String = ""
        Private ReadOnly m_kernel As CLMKernel

        Public Sub New(kernel As CLMKernel, name As String)
            m_kernel = kernel
            objectname = name
        End Sub

        Public Sub GetKernel(ByRef kernel As CLMKernel)
            kernel = m_kernel
        End Sub

    End Class

End Namespace

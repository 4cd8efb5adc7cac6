' Exposes a header object's settings to a property grid, reading and writing the kernel object
' held by the base class. The height settings write straight to that object: each records an undo
' entry first and then re-places the floating boxes. Padding and child alignment pass through to
' the base implementation. The margin, float, position and width members return fixed values and
' are hidden from the grid.
Imports System.ComponentModel
Imports LMWebCreatorKernelRes11


Public Class HeaderPropertyClass
    Inherits ClassBasePropertiesObject


    Private m_Header As OBJHeader = Nothing

    ''' <summary>
    ''' SetObjectBase hands the kernel object to the base class, whose m_object the properties below
    ''' read and write. The manager must be an OBJHeader, otherwise the CType cast throws
    ''' InvalidCastException.
    ''' </summary>
    Public Sub New(objet As LMHypKernelWrp11.CLMObject, manobjet As KernelManageObject.CLMManageObject)

        SetObjectBase(objet)
        m_Header = CType(manobjet, OBJHeader)

    End Sub

    ''' <summary>
    ''' Shown in the grid as a yes/no choice through TrueFalseConverter.
    ''' </summary>
    <System.ComponentModel.Browsable(True)>
    <GlobalizedCategoryAttribute("CAT_DIMENSIONS")>
    <TypeConverter(GetType(TrueFalseConverter))>
    Public Property AutoHeight As Boolean
        Get
            AutoHeight = m_object.autoheight
        End Get
        Set(ByVal value As Boolean)
            ' The current value is pushed for undo before the assignment, so undoing restores the
            ' prior setting. PlaceFloatingBoxs then lays the floating boxes out again, since the
            ' header's height may change.
            m_kernel.PushUndoPropertyBoolean(m_object.objectname, "autoheight", m_object.autoheight, True)
            Try
                m_object.autoheight = value
                m_kernel.PlaceFloatingBoxs()
            Catch

            End Try
        End Set
    End Property

    ''' <summary>
    ''' Hidden from the grid; the value travels as text and is converted with CInt on write.
    ''' </summary>
    <System.ComponentModel.Browsable(False)>
    <GlobalizedCategoryAttribute("CAT_DIMENSIONS")>
    Public Property MinHeight As String
        Get
            MinHeight = CStr(m_object.min_height)
        End Get
        Set(ByVal value As String)
            m_kernel.PushUndoPropertyLong(m_object.objectname, "min_height", m_object.min_height, True)
            ' A value CInt cannot convert, such as "abc", throws here and is swallowed, so
            ' min_height keeps its previous value. A value such as "120" becomes 120 and triggers
            ' a new placement of the floating boxes.
            Try
                m_object.min_height = CInt(value)
                m_kernel.PlaceFloatingBoxs()
            Catch

            End Try
        End Set
    End Property

    ''' <summary>
    ''' The padding and child-alignment overrides add only grid attributes: they make the base
    ''' values visible and group them under the children-alignment category, leaving storage to the
    ''' base class.
    ''' </summary>
    <Browsable(True)>
    <GlobalizedCategoryAttribute("CAT_CHILDREN_ALIGNMENT")>
    Public Overrides Property Padding As Integer
        Get
            Padding = MyBase.Padding
        End Get
        Set(ByVal Value As Integer)
            MyBase.Padding = Value
        End Set
    End Property
    <Browsable(True)>
    <GlobalizedCategoryAttribute("CAT_CHILDREN_ALIGNMENT")>
    Public Overrides Property Padding_Left As Integer
        Get
            Padding_Left = MyBase.Padding_Left
        End Get
        Set(ByVal Value As Integer)
            MyBase.Padding_Left = Value
        End Set
    End Property
    <Browsable(True)>
    <GlobalizedCategoryAttribute("CAT_CHILDREN_ALIGNMENT")>
    Public Overrides Property Padding_Top As Integer
        Get
            Padding_Top = MyBase.Padding_Top
        End Get
        Set(ByVal Value As Integer)
            MyBase.Padding_Top = Value
        End Set
    End Property
    <Browsable(True)>
    <GlobalizedCategoryAttribute("CAT_CHILDREN_ALIGNMENT")>
    Public Overrides Property Padding_Right As Integer
        Get
            Padding_Right = MyBase.Padding_Right
        End Get
        Set(ByVal Value As Integer)
            MyBase.Padding_Right = Value
        End Set
    End Property
    <Browsable(True)>
    <GlobalizedCategoryAttribute("CAT_CHILDREN_ALIGNMENT")>
    Public Overrides Property Padding_Bottom As Integer
        Get
            Padding_Bottom = MyBase.Padding_Bottom
        End Get
        Set(ByVal Value As Integer)
            MyBase.Padding_Bottom = Value
        End Set
    End Property
    <Browsable(True)>
    <GlobalizedCategoryAttribute("CAT_CHILDREN_ALIGNMENT")>
    Public Overrides Property IsChildsAlign As String
        Get
            IsChildsAlign = MyBase.IsChildsAlign
        End Get
        Set(ByVal Value As String)
            MyBase.IsChildsAlign = Value
        End Set
    End Property

    ''' <summary>
    ''' The margin, float, position and size members below are hidden and return empty text or
    ''' False, so the header offers no editable values for them here.
    ''' </summary>
    <Browsable(False)>
    Public ReadOnly Property Margin As String
        Get
            Return ""
        End Get
    End Property

    <Browsable(False)>
    Public ReadOnly Property Margin_Left As String
        Get
            Return ""
        End Get
    End Property

    <Browsable(False)>
    Public ReadOnly Property Margin_Top As String
        Get
            Return ""
        End Get
    End Property

    <Browsable(False)>
    Public ReadOnly Property Margin_Right As String
        Get
            Return ""
        End Get
    End Property

    <Browsable(False)>
    Public ReadOnly Property Margin_Bottom As String
        Get
            Return ""
        End Get
    End Property


    <Browsable(False)>
    Public ReadOnly Property Clear As String
        Get
            Return ""
        End Get
    End Property

    <Browsable(False)>
    Public ReadOnly Property Floating As String
        Get
            Return ""
        End Get
    End Property

    <Browsable(False)>
    Public ReadOnly Property X As String
        Get
            Return ""
        End Get
    End Property

    <Browsable(False)>
    Public ReadOnly Property Y As String
        Get
            Return ""
        End Get
    End Property

    <Browsable(False)>
    Public ReadOnly Property Width As String
        Get
            Return ""
        End Get
    End Property

    <Browsable(False)>
    Public ReadOnly Property IsFullWidth As Boolean
        Get
            Return False
        End Get

    End Property

    <Browsable(False)>
    Public ReadOnly Property Maximize As Boolean
        Get
            Return False
        End Get
    End Property


End Class

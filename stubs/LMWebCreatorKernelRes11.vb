' Stand-ins for the site builder's control library, which these machines lack.
Namespace LMWebCreatorKernelRes11

    Public Module ControlsInit

        ''' <summary>
        ''' The host's pass over a tab's controls. The stand-in leaves the resx texts as they are.
        ''' </summary>
        Public Sub LMInitControls(controls As Control.ControlCollection)
        End Sub

    End Module

    Public Class GlobalizedCategoryAttribute
        Inherits CategoryAttribute

        Public Sub New(key As String)
            MyBase.New(key)
        End Sub

    End Class

    Public Class TrueFalseConverter
        Inherits BooleanConverter
    End Class

    ''' <summary>
    ''' Property grid source over one object's values; subclasses re-declare what they show.
    ''' </summary>
    Public Class ClassBasePropertiesObject

        Protected m_object As CLMObject
        Protected m_kernel As CLMKernel

        Protected Sub SetObjectBase(objet As CLMObject)
            m_object = objet
            m_object.GetKernel(m_kernel)
        End Sub

        Public Overridable Property Padding As Integer
            Get
                Return m_object.padding
            End Get
            Set(value As Integer)
                m_object.padding = value
            End Set
        End Property

        Public Overridable Property Padding_Left As Integer
            Get
                Return m_object.padding_left
            End Get
            Set(value As Integer)
                m_object.padding_left = value
            End Set
        End Property

        Public Overridable Property Padding_Top As Integer
            Get
                Return m_object.padding_top
            End Get
            Set(value As Integer)
                m_object.padding_top = value
            End Set
        End Property

        Public Overridable Property Padding_Right As Integer
            Get
                Return m_object.padding_right
            End Get
            Set(value As Integer)
                m_object.padding_right = value
            End Set
        End Property

        Public Overridable Property Padding_Bottom As Integer
            Get
                Return m_object.padding_bottom
            End Get
            Set(value As Integer)
                m_object.padding_bottom = value
            End Set
        End Property

        Public Overridable Property IsChildsAlign As String
            Get
                Return m_object.childs_align
            End Get
            Set(value As String)
                m_object.childs_align = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' A combo of the site's global colours. Couleur raises SettingChanged whenever the choice
    ''' changes, also when it is set from code.
    ''' </summary>
    Public Class UCLibColorCombo
        Inherits UserControl

        Public Event SettingChanged()
        Private WithEvents m_combo As New ComboBox With {.Dock = DockStyle.Fill, .DropDownStyle = ComboBoxStyle.DropDownList}

        Public Property CheckBoxTrans As Boolean
        Public Property HideTrans As Boolean
        Public Property LabelOffsetX As Integer
        Public Property NoPalette As Boolean

        Public Sub New()
            For i As Integer = 1 To 6
                m_combo.Items.Add("GlobalColor" & i)
            Next
            Controls.Add(m_combo)
        End Sub

        ''' <summary>The host reads the site's palette here; the stand-in keeps its six colours.</summary>
        Public Sub Init(kernel As CLMKernel)
        End Sub

        Public Property Couleur As String
            Get
                Return CStr(m_combo.SelectedItem)
            End Get
            Set(value As String)
                m_combo.SelectedItem = value
            End Set
        End Property

        Public Property ComboOffsetX As Integer
            Get
                Return Padding.Left
            End Get
            Set(value As Integer)
                Padding = New Padding(value, 0, 0, 0)
            End Set
        End Property

        Private Sub m_combo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles m_combo.SelectedIndexChanged
            RaiseEvent SettingChanged()
        End Sub

    End Class

    ''' <summary>Shows the object's name and its preset.</summary>
    Public Class UCManageNameAndAlt
        Inherits UserControl

        Private ReadOnly m_label As New Label With {.Dock = DockStyle.Fill, .TextAlign = Drawing.ContentAlignment.MiddleLeft}

        Public Sub New()
            Controls.Add(m_label)
        End Sub

        Public Sub Init(kernel As CLMKernel, obj As CLMObject, presetName As String)
            m_label.Text = obj.objectname & " (" & presetName & ")"
        End Sub

    End Class

End Namespace

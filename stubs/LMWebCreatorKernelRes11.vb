' Stand-in for the host editor's shared controls library: the base property sheet, its attributes
' and the controls that a plug-in's tab is built from.

Namespace LMWebCreatorKernelRes11

    Public Class ClassBasePropertiesObject

        Protected m_object As LMHypKernelWrp11.CLMObject
        Protected m_kernel As LMHypKernelWrp11.CLMKernel

        Public Sub SetObjectBase(ByVal obj As LMHypKernelWrp11.CLMObject)
            m_object = obj
            m_object.GetKernel(m_kernel)
        End Sub

        ' An edit of the sheet pushes an undo entry and re-places the floating boxes.
        Private Sub Change(Of T)(ByRef field As T, ByVal value As T)
            m_kernel.PushUndoModifyObject(m_object, True)
            field = value
            m_kernel.PlaceFloatingBoxs()
        End Sub

        Public Overridable Property Padding() As Integer
            Get
                Return m_object.padding
            End Get
            Set(ByVal Value As Integer)
                Change(m_object.padding, Value)
            End Set
        End Property

        Public Overridable Property Padding_Left() As Integer
            Get
                Return m_object.padding_left
            End Get
            Set(ByVal Value As Integer)
                Change(m_object.padding_left, Value)
            End Set
        End Property

        Public Overridable Property Padding_Top() As Integer
            Get
                Return m_object.padding_top
            End Get
            Set(ByVal Value As Integer)
                Change(m_object.padding_top, Value)
            End Set
        End Property

        Public Overridable Property Padding_Right() As Integer
            Get
                Return m_object.padding_right
            End Get
            Set(ByVal Value As Integer)
                Change(m_object.padding_right, Value)
            End Set
        End Property

        Public Overridable Property Padding_Bottom() As Integer
            Get
                Return m_object.padding_bottom
            End Get
            Set(ByVal Value As Integer)
                Change(m_object.padding_bottom, Value)
            End Set
        End Property

        Public Overridable Property IsChildsAlign() As String
            Get
                Return m_object.childs_align
            End Get
            Set(ByVal Value As String)
                Change(m_object.childs_align, Value)
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The host translates the key; the stand-in makes a readable name of it by rule:
    ''' CAT_CHILDREN_ALIGNMENT gives "Children alignment".
    ''' </summary>
    Public Class GlobalizedCategoryAttribute
        Inherits CategoryAttribute

        Public Sub New(ByVal key As String)
            MyBase.New(key)
        End Sub

        Protected Overrides Function GetLocalizedString(ByVal value As String) As String
            Dim name As String = value.Substring(value.IndexOf("_") + 1).Replace("_", " ").ToLower()
            Return Char.ToUpper(name(0)) & name.Substring(1)
        End Function
    End Class

    Public Class TrueFalseConverter
        Inherits BooleanConverter
    End Class

    ''' <summary>
    ''' A colour picker: a palette colour name is picked from the list, or a colour such as #336699
    ''' is typed. SettingChanged is raised whenever the colour changes, from code too.
    ''' </summary>
    Public Class UCLibColorCombo
        Inherits UserControl

        Private WithEvents m_combo As New ComboBox With {.Dock = DockStyle.Fill}

        Public Event SettingChanged()

        Public Property CheckBoxTrans As Boolean
        Public Property ComboOffsetX As Integer
        Public Property HideTrans As Boolean
        Public Property LabelOffsetX As Integer
        Public Property NoPalette As Boolean

        Public Sub New()
            Controls.Add(m_combo)
        End Sub

        Public Property Couleur() As String
            Get
                Return m_combo.Text
            End Get
            Set(ByVal Value As String)
                m_combo.Text = Value
            End Set
        End Property

        Public Sub Init(ByVal kernel As LMHypKernelWrp11.CLMKernel)
            m_combo.Items.Clear()
            If Not NoPalette Then
                For i As Integer = 1 To 8
                    m_combo.Items.Add("GlobalColor" & i)
                Next
            End If
        End Sub

        Private Sub m_combo_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles m_combo.TextChanged
            RaiseEvent SettingChanged()
        End Sub
    End Class

    Public Class UCManageNameAndAlt
        Inherits UserControl

        Public txtName As New TextBox With {.Width = 150}
        Public txtPreset As New TextBox With {.Left = 160, .Width = 150, .ReadOnly = True}

        Public Sub New()
            Controls.AddRange({txtName, txtPreset})
        End Sub

        Public Sub Init(ByVal kernel As LMHypKernelWrp11.CLMKernel, ByVal obj As LMHypKernelWrp11.CLMObject, ByVal presetName As String)
            txtName.Text = obj.objectname
            txtPreset.Text = presetName
        End Sub
    End Class

    Public Module VBHelpers
        ''' <summary>
        ''' The host prepares a plug-in's controls here (fonts, translated texts); the stand-in leaves
        ''' them as the designer laid them out.
        ''' </summary>
        Public Sub LMInitControls(ByVal controls As Control.ControlCollection, ByVal kernel As LMHypKernelWrp11.CLMKernel)
        End Sub
    End Module

End Namespace

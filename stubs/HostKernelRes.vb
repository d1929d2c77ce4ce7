' Stand-in for the host program's library LMWebCreatorKernelRes9 (its property-grid base classes,
' dialogs and controls), which can't be had here. The dialogs and controls are plain.
Imports LMHypKernelWrp9

Namespace LMWebCreatorKernelRes9

    Public Class CLink
    End Class

    Public Module VBHelpers
        ''' <summary>The host sets its library texts on the controls; this kernel holds none, so nothing is applied.</summary>
        Public Sub LMInitControls(ByVal controls As Control.ControlCollection, ByVal kernel As CLMKernel)
        End Sub
    End Module

    ''' <summary>A grid object whose properties come from DerivedClassGetProperties(Param).</summary>
    Public Class GlobalizedObject
        Implements ICustomTypeDescriptor

        Protected globalizedProps As PropertyDescriptorCollection

        Public Overridable Function DerivedClassGetPropertiesParam(ByVal attributes As Attribute()) As PropertyDescriptorCollection
            Return TypeDescriptor.GetProperties(Me, attributes, True)
        End Function

        Public Overridable Function DerivedClassGetProperties() As PropertyDescriptorCollection
            Return TypeDescriptor.GetProperties(Me, True)
        End Function

        Public Function GetProperties(ByVal attributes As Attribute()) As PropertyDescriptorCollection Implements ICustomTypeDescriptor.GetProperties
            Return DerivedClassGetPropertiesParam(attributes)
        End Function

        Public Function GetProperties() As PropertyDescriptorCollection Implements ICustomTypeDescriptor.GetProperties
            Return DerivedClassGetProperties()
        End Function

        Public Function GetAttributes() As AttributeCollection Implements ICustomTypeDescriptor.GetAttributes
            Return TypeDescriptor.GetAttributes(Me, True)
        End Function

        Public Function GetClassName() As String Implements ICustomTypeDescriptor.GetClassName
            Return TypeDescriptor.GetClassName(Me, True)
        End Function

        Public Function GetComponentName() As String Implements ICustomTypeDescriptor.GetComponentName
            Return TypeDescriptor.GetComponentName(Me, True)
        End Function

        Public Function GetConverter() As TypeConverter Implements ICustomTypeDescriptor.GetConverter
            Return TypeDescriptor.GetConverter(Me, True)
        End Function

        Public Function GetDefaultEvent() As EventDescriptor Implements ICustomTypeDescriptor.GetDefaultEvent
            Return TypeDescriptor.GetDefaultEvent(Me, True)
        End Function

        Public Function GetDefaultProperty() As PropertyDescriptor Implements ICustomTypeDescriptor.GetDefaultProperty
            Return TypeDescriptor.GetDefaultProperty(Me, True)
        End Function

        Public Function GetEditor(ByVal editorBaseType As Type) As Object Implements ICustomTypeDescriptor.GetEditor
            Return TypeDescriptor.GetEditor(Me, editorBaseType, True)
        End Function

        Public Function GetEvents(ByVal attributes As Attribute()) As EventDescriptorCollection Implements ICustomTypeDescriptor.GetEvents
            Return TypeDescriptor.GetEvents(Me, attributes, True)
        End Function

        Public Function GetEvents() As EventDescriptorCollection Implements ICustomTypeDescriptor.GetEvents
            Return TypeDescriptor.GetEvents(Me, True)
        End Function

        Public Function GetPropertyOwner(ByVal pd As PropertyDescriptor) As Object Implements ICustomTypeDescriptor.GetPropertyOwner
            Return Me
        End Function
    End Class

    ''' <summary>The host's grid object for one page object, kept in m_object.</summary>
    Public Class ClassBasePropertiesObject
        Inherits GlobalizedObject

        Protected m_object As Object
        Protected m_kernel As Object
        Protected m_grid As PropertyGrid

        Public Overridable Sub Init(ByVal kernel As Object, ByVal grid As PropertyGrid)
            m_kernel = kernel
            m_grid = grid
        End Sub

        ''' <summary>Keeps the object and shows this grid object for it in the grid given to Init.</summary>
        Public Sub SetObjectBase(ByVal obj As Object)
            m_object = obj
            globalizedProps = Nothing
            If m_grid IsNot Nothing Then m_grid.SelectedObject = Me
        End Sub

        Public ReadOnly Property Width() As Integer
            Get
                Return m_object.Width
            End Get
        End Property

        Public ReadOnly Property Height() As Integer
            Get
                Return m_object.Height
            End Get
        End Property

        Public ReadOnly Property Maximize() As Boolean
            Get
                Return m_object.Maximize
            End Get
        End Property

        Public ReadOnly Property Effect() As String
            Get
                Return m_object.Effect
            End Get
        End Property

        Public ReadOnly Property Link() As CLink
            Get
                Return m_object.Link
            End Get
        End Property

        Public ReadOnly Property ToolTip() As String
            Get
                Return m_object.ToolTip
            End Get
        End Property

        Public ReadOnly Property RollOver() As String
            Get
                Return m_object.RollOver
            End Get
        End Property

        Public ReadOnly Property Event_Action() As String
            Get
                Return m_object.Event_Action
            End Get
        End Property
    End Class

    ''' <summary>Hands every call to the descriptor it wraps.</summary>
    Public Class GlobalizedPropertyDescriptor
        Inherits PropertyDescriptor

        Protected basePropertyDescriptor As PropertyDescriptor

        Public Sub New(ByVal basePropertyDescriptor As PropertyDescriptor)
            MyBase.New(basePropertyDescriptor)
            Me.basePropertyDescriptor = basePropertyDescriptor
        End Sub

        Public Overrides ReadOnly Property ComponentType() As Type
            Get
                Return basePropertyDescriptor.ComponentType
            End Get
        End Property

        Public Overrides ReadOnly Property IsReadOnly() As Boolean
            Get
                Return basePropertyDescriptor.IsReadOnly
            End Get
        End Property

        Public Overrides ReadOnly Property PropertyType() As Type
            Get
                Return basePropertyDescriptor.PropertyType
            End Get
        End Property

        Public Overrides Function CanResetValue(ByVal component As Object) As Boolean
            Return basePropertyDescriptor.CanResetValue(component)
        End Function

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return basePropertyDescriptor.GetValue(component)
        End Function

        Public Overrides Sub ResetValue(ByVal component As Object)
            basePropertyDescriptor.ResetValue(component)
        End Sub

        Public Overrides Sub SetValue(ByVal component As Object, ByVal value As Object)
            basePropertyDescriptor.SetValue(component, value)
        End Sub

        Public Overrides Function ShouldSerializeValue(ByVal component As Object) As Boolean
            Return basePropertyDescriptor.ShouldSerializeValue(component)
        End Function
    End Class

    ''' <summary>A descriptor of a nested property object, which also knows the page object it belongs to.</summary>
    Public Class GlobalizedBaseObjectPropertyDescriptor
        Inherits GlobalizedPropertyDescriptor

        Protected m_baseObject As Object

        Public Sub New(ByVal basePropertyDescriptor As PropertyDescriptor, ByVal baseObject As Object)
            MyBase.New(basePropertyDescriptor)
            m_baseObject = baseObject
        End Sub
    End Class

    ''' <summary>Names a grid category; this kernel has no text table, so the name is shown as given.</summary>
    Public Class GlobalizedCategoryAttribute
        Inherits CategoryAttribute

        Public Sub New(ByVal name As String)
            MyBase.New(name)
        End Sub
    End Class

End Namespace

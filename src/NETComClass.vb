' Exposes a menu system object to COM and to a PropertyGrid as a set of editable properties. Each
' public property reads or writes the matching field on the inherited m_object, so nothing is
' stored in this class. When the grid asks for properties, DerivedClassGetProperties or
' DerivedClassGetPropertiesParam builds a cached collection once and wraps every descriptor in
' MenuSystemPropPropertyDescriptor. That wrapper makes dependent properties read-only from the
' live frame and sizing modes, and RefreshProperties on the mode properties makes the grid query
' it again after each change. ModifyDialog instead edits the object through a modal form.
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports LMWebCreatorMenuSystemRes9.FormMenuSystem2
Imports System.Windows.Forms
Imports LMWebCreatorKernelRes9
Imports LMHypKernelWrp9
Imports LMHypMenuSystemWRP9

''' <summary>
''' ComClass publishes the public members to COM under the three GUIDs below, with EventsId naming
''' the events interface.
''' </summary>
<ComClass(NETComClass.ClassId, NETComClass.InterfaceId, NETComClass.EventsId)> _
Public Class NETComClass
    Inherits ClassBasePropertiesObject

#Region "COM GUIDs"
    ' These  GUIDs provide the COM identity for this class 
    ' and its COM interfaces. If you change them, existing 
    ' clients will no longer be able to access the class.
    Public Const ClassId As String = "DF9F7A10-2D78-4234-915E-62211B2B363C"
    Public Const InterfaceId As String = "3ACDAEB7-89A0-4BDC-A130-33FCB39A89E9"
    Public Const EventsId As String = "1571489F-2604-428B-9F49-F0481BCB72A4"

#End Region

#Region "New"
    ' A creatable COM class must have a Public Sub New() 
    ' with no paramaters, otherwise, the class will not be 
    ' registered in the COM registry and cannot be created 
    ' via CreateObject.
    ' Ne sert pas
    Public Sub New()
        MyBase.New()
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' Browsable(False) keeps this property out of the PropertyGrid, while COM clients can still
    ''' reach it.
    ''' </summary>
    <Browsable(False)>
    Public Property Delai_App() As String
        Get
        End Get
        Set(value As String)
        End Set
    End Property
    <Browsable(False)>
    Public Property Delai_DisApp() As String
        Get
        End Get
        Set(value As String)
        End Set
    End Property
    ''' <summary>
    ''' RefreshProperties.All makes the grid re-read every property after a change, so FrameColor
    ''' and FrameWidth recompute IsReadOnly from the new frame style.
    ''' </summary>
    <RefreshProperties(RefreshProperties.All)>
    Public Property FrameStyle() As Integer
        Get
            ' Reads straight from the wrapped object, so the grid always shows its current value.
            Return m_object.frameStyle
        End Get
        Set(value As Integer)
            m_object.frameStyle = value
        End Set
    End Property
    Public Property FrameColor() As String
        Get
            Return m_object.frameColor
        End Get
        Set(value As String)
            m_object.frameColor = value
        End Set
    End Property
    Public Property FrameWidth() As Integer
        Get
            Return m_object.frameWidth
        End Get
        Set(value As Integer)
            m_object.frameWidth = value
        End Set
    End Property
    ''' <summary>
    ''' Changing the root sizing mode refreshes the grid, so DimRootWidth and DimRootHeight become
    ''' editable only when the value is 1.
    ''' </summary>
    <RefreshProperties(RefreshProperties.All)>
    Public Property SizingRoot() As Integer
        Get
            Return m_object.sizingRoot
        End Get
        Set(value As Integer)
            m_object.sizingRoot = value
        End Set
    End Property
    Public Property DimRootWidth() As Integer
        Get
            Return m_object.dimRootWidth
        End Get
        Set(value As Integer)
            m_object.dimRootWidth = value
        End Set
    End Property
    Public Property DimRootHeight() As Integer
        Get
            Return m_object.dimRootHeight
        End Get
        Set(value As Integer)
            m_object.dimRootHeight = value
        End Set
    End Property
    ''' <summary>
    ''' Same refresh rule as SizingRoot, but it governs DimSubWidth and DimSubHeight.
    ''' </summary>
    <RefreshProperties(RefreshProperties.All)>
    Public Property SizingSub() As Integer
        Get
            Return m_object.sizingSub
        End Get
        Set(value As Integer)
            m_object.sizingSub = value
        End Set
    End Property
    Public Property DimSubWidth() As Integer
        Get
            Return m_object.dimSubWidth
        End Get
        Set(value As Integer)
            m_object.dimSubWidth = value
        End Set
    End Property
    Public Property DimSubHeight() As Integer
        Get
            Return m_object.dimSubHeight
        End Get
        Set(value As Integer)
            m_object.dimSubHeight = value
        End Set
    End Property

#End Region

#Region "method DerivedClassGetPropertiesParam"

    Public Overrides Function DerivedClassGetPropertiesParam(attributes As System.Attribute()) As System.ComponentModel.PropertyDescriptorCollection
        ' The collection is built only on the first call and cached in globalizedProps, which this
        ' method shares with DerivedClassGetProperties. Whichever runs first fixes the contents,
        ' and later attribute filters are ignored.
        If Me.globalizedProps Is Nothing Then
            ' Passing True for noCustomTypeDesc reads the plain reflected properties and bypasses
            ' this object's custom type descriptor, so the lookup does not call back into this
            ' method.
            Dim baseProperties As PropertyDescriptorCollection = TypeDescriptor.GetProperties(Me, _
attributes, _
True)

            globalizedProps = New PropertyDescriptorCollection(Nothing)

            ' Wraps each base descriptor so the grid's read-only checks go through
            ' MenuSystemPropPropertyDescriptor.
            AddProp(globalizedProps, baseProperties)
        End If
        Return Me.globalizedProps
    End Function

#End Region

#Region "method DerivedClassGetProperties"

    Public Overrides Function DerivedClassGetProperties() As System.ComponentModel.PropertyDescriptorCollection
        If Me.globalizedProps Is Nothing Then
            Dim baseProperties As PropertyDescriptorCollection = TypeDescriptor.GetProperties(Me, _
True)

            globalizedProps = New PropertyDescriptorCollection(Nothing)

            AddProp(globalizedProps, baseProperties)
        End If
        Return globalizedProps
    End Function

#End Region

#Region "method AddProp"

    Private Sub AddProp(globalizedProps As System.ComponentModel.PropertyDescriptorCollection, baseProps As System.ComponentModel.PropertyDescriptorCollection)
        For Each pd As PropertyDescriptor In baseProps
            ' Every wrapper gets the same menu system reference, so read-only checks see live
            ' values. The CType conversion throws if m_object is not a CLMMenuSystem.
            globalizedProps.Add(New MenuSystemPropPropertyDescriptor(pd, CType(m_object, CLMMenuSystem)))
        Next
    End Sub

#End Region

#Region "MenuSystemPropPropertyDescriptor class"


    Public Class MenuSystemPropPropertyDescriptor
        Inherits GlobalizedPropertyDescriptor

        Private m_kernel As CLMKernel
        Private m_menusystem As CLMMenuSystem

        Public Sub New(ByRef basePropertyDescriptor As System.ComponentModel.PropertyDescriptor, ByVal menusystem As CLMMenuSystem)
            MyBase.New(basePropertyDescriptor)

            m_menusystem = menusystem

        End Sub

        ''' <summary>
        ''' Rules from the cases below: with frameStyle 0, FrameColor and FrameWidth are both
        ''' locked. With frameStyle 2, FrameColor is editable but FrameWidth is locked, because
        ''' FrameWidth needs exactly 1.
        ''' </summary>
        Overrides ReadOnly Property IsReadOnly() As Boolean
            Get
                Select Case basePropertyDescriptor.Name
                    Case "FrameColor"
                        ' CObj forces a late-bound member lookup on the menu system at each query,
                        ' so the answer follows its current state.
                        If CObj(m_menusystem).frameStyle = 0 Then
                            Return True
                        End If
                    Case "FrameWidth"
                        If CObj(m_menusystem).frameStyle <> 1 Then
                            Return True
                        End If

                    Case "DimRootWidth"
                        If CObj(m_menusystem).sizingRoot <> 1 Then
                            Return True
                        End If

                    Case "DimRootHeight"
                        If CObj(m_menusystem).sizingRoot <> 1 Then
                            Return True
                        End If

                    Case "DimSubWidth"
                        If CObj(m_menusystem).sizingSub <> 1 Then
                            Return True
                        End If

                    Case "DimSubHeight"
                        If CObj(m_menusystem).sizingSub <> 1 Then
                            Return True
                        End If
                End Select

                ' Any other property, or a dependent one whose mode allows editing, uses the
                ' wrapped descriptor's own answer.
                Return MyBase.IsReadOnly
            End Get
        End Property

    End Class


#End Region


#Region "MenuSystemProps class"
    ''' <summary>
    ''' ExpandableObjectConverter lets the grid show an instance as an expandable node with its own
    ''' sub-properties.
    ''' </summary>
    <TypeConverter(GetType(ExpandableObjectConverter))> _
    Public Class CMenuSystemProps
        Inherits GlobalizedObject

        Public m_netclass As Object

        Public m_menusystem As CLMMenuSystem
        Public m_kernel As CLMKernel

        Public m_props As Object

        Public Sub New(ByVal netclass As Object, ByVal objet As Object, ByVal kernel As CLMKernel)
            m_netclass = netclass

            ' DirectCast throws InvalidCastException unless objet really is a CLMMenuSystem.
            m_menusystem = DirectCast(objet, CLMMenuSystem)
            m_kernel = kernel

        End Sub


        Public Overridable Property Texte() As String
            Get
                ' Unless overridden, reads return an empty string and writes are discarded.
                Return ""
            End Get
            Set(value As String)

            End Set
        End Property

        <Browsable(False)> _
        Public Overridable ReadOnly Property IsMouseOver() As Boolean
            Get
                Return False
            End Get
        End Property

        <Browsable(False)> _
        Public Overridable ReadOnly Property GetTexteColor() As String
            Get

            End Get
        End Property


        ''' <summary>
        ''' Keeps or drops each property by the menu system's Style. BGColorInvisible,
        ''' FrameColorInvisible and FrameThickness appear only for Style 0, and ImageFilename only
        ''' for Style 1. Names without a case below are always kept.
        ''' </summary>
        Private Sub AddProp(globalizedProps As System.ComponentModel.PropertyDescriptorCollection, baseProps As System.ComponentModel.PropertyDescriptorCollection)
            Dim sKey As String

            For Each pd As PropertyDescriptor In baseProps
                sKey = pd.Name

                Select Case sKey

                    Case "BGColor"
                        ' With Style 0, BGColor is listed only while m_props reports the
                        ' background as not invisible. FrameColor follows the same rule with its
                        ' own flag.
                        If CObj(m_menusystem).Style = 0 And Not m_props.BgColorInvisible Then
                            globalizedProps.Add(New GlobalizedBaseObjectPropertyDescriptor(pd, m_menusystem))
                        End If

                    Case "BGColorInvisible"
                        If CObj(m_menusystem).Style = 0 Then
                            globalizedProps.Add(New GlobalizedBaseObjectPropertyDescriptor(pd, m_menusystem))
                        End If

                    Case "FrameColor"
                        If CObj(m_menusystem).Style = 0 And Not m_props.FrameColorInvisible Then
                            globalizedProps.Add(New GlobalizedBaseObjectPropertyDescriptor(pd, m_menusystem))
                        End If

                    Case "FrameColorInvisible"
                        If CObj(m_menusystem).Style = 0 Then
                            globalizedProps.Add(New GlobalizedBaseObjectPropertyDescriptor(pd, m_menusystem))
                        End If

                    Case "FrameThickness"
                        If CObj(m_menusystem).Style = 0 Then
                            globalizedProps.Add(New GlobalizedBaseObjectPropertyDescriptor(pd, m_menusystem))
                        End If

                    Case "ImageFilename"
                        If CObj(m_menusystem).Style = 1 Then
                            globalizedProps.Add(New GlobalizedBaseObjectPropertyDescriptor(pd, m_menusystem))
                        End If

                    Case Else
                        globalizedProps.Add(New GlobalizedBaseObjectPropertyDescriptor(pd, m_menusystem))

                End Select
            Next
        End Sub

        Public Overrides Function DerivedClassGetPropertiesParam(attributes As System.Attribute()) As System.ComponentModel.PropertyDescriptorCollection
            ' Style and the invisibility flags are read only when this cache is first built, so
            ' later changes to them do not alter which properties are listed here.
            If Me.globalizedProps Is Nothing Then
                Dim baseProperties As PropertyDescriptorCollection = TypeDescriptor.GetProperties(Me, _
    attributes, _
    True)

                globalizedProps = New PropertyDescriptorCollection(Nothing)

                AddProp(globalizedProps, baseProperties)

            End If
            Return Me.globalizedProps
        End Function

        Public Overrides Function DerivedClassGetProperties() As System.ComponentModel.PropertyDescriptorCollection
            If Me.globalizedProps Is Nothing Then
                Dim baseProperties As PropertyDescriptorCollection = TypeDescriptor.GetProperties(Me, _
    True)

                globalizedProps = New PropertyDescriptorCollection(Nothing)

                AddProp(globalizedProps, baseProperties)
            End If
            Return globalizedProps
        End Function
    End Class

#End Region

#Region "Methods"
    ' on a le droit d'utiliser des sub au lieu de function !
    Public Function SetObject(ByRef obj As Object) As Boolean
        ' Hands the object to the base class and always reports success.
        SetObjectBase(obj)
        Return True
    End Function
    Public Overrides Sub Init(_kernel As Object, _propertygrid As PropertyGrid)
        MyBase.Init(_kernel, _propertygrid)
    End Sub
    Public Function ModifyDialog(ByRef menusystemparam As Object, ByVal lang As String) As Boolean
        Dim ret As Boolean = False

        ' The "cht-TW" code is replaced by the standard "zh-TW" culture name before the form
        ' receives it.
        If lang = "cht-TW" Then
            lang = "zh-TW"
        End If

        ' The DirectCast throws if the argument is not a CLMMenuSystem. The form then edits this
        ' same instance.
        Dim cmenusystem As LMHypMenuSystemWRP9.CLMMenuSystem = DirectCast(menusystemparam, CLMMenuSystem)
        Dim formMenuSystem As New FormMenuSystem2(cmenusystem, lang)

        ' The ByRef argument gets back the same reference, now typed as CLMMenuSystem.
        menusystemparam = cmenusystem

        ' ShowDialog blocks until the form closes, and only an OK result counts as success.
        If formMenuSystem.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ret = True
        End If

        ' The form is disposed on both outcomes, releasing its window resources before returning.
        formMenuSystem.Dispose()
        formMenuSystem = Nothing

        Return ret

    End Function

#End Region

#Region "Inherits"
    ' ( CAT_...   STRID_NB_... ) 
    <Browsable(False)> _
Public Overloads ReadOnly Property Maximize() As Boolean
        Get
            Return MyBase.Maximize
        End Get
    End Property

    ''' <summary>
    ''' Puts the inherited Width under the options category as a read-only value.
    ''' </summary>
    <GlobalizedCategoryAttribute("CAT_OPTIONS")> _
Public Overloads ReadOnly Property Width() As Integer
        Get
            Return MyBase.Width
        End Get
    End Property

    <Browsable(False)> _
Public Overloads ReadOnly Property Effect() As String
        Get

        End Get
    End Property

    <GlobalizedCategoryAttribute("CAT_OPTIONS")> _
Public Overloads ReadOnly Property Height() As Integer
        Get
            Return MyBase.Height
        End Get
    End Property

    ''' <summary>
    ''' Shadows hides the base member for calls made through this type, while the getter still
    ''' returns the base value.
    ''' </summary>
    <Browsable(False)> _
      Public Shadows ReadOnly Property Link() As CLink
        Get
            Return MyBase.Link
        End Get
    End Property

    <Browsable(False)> _
    Public Shadows ReadOnly Property ToolTip() As String
        Get
            Return MyBase.ToolTip
        End Get
    End Property

    <Browsable(False)> _
    Public Shadows ReadOnly Property RollOver() As String
        Get
            Return MyBase.RollOver
        End Get
    End Property

    <Browsable(False)> _
        Public Shadows ReadOnly Property Event_Action() As String
        Get
            Return MyBase.Event_Action
        End Get
    End Property


#End Region

End Class

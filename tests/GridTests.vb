Imports System.ComponentModel

''' <summary>Jobs 7, 8 and 9: what the host's property grid is given.</summary>
Public Class GridTests
    Inherits PluginTest

    ''' <summary>The descriptors the grid gets for NETComClass after the host's Init and SetObject.</summary>
    Private Shared Function GridProperties(ByVal m As CLMMenuSystem, ByRef obj As NETComClass) As PropertyDescriptorCollection
        ' The kernel is taken from the menu itself, so Init gets the same kernel the menu was
        ' built on.
        Dim k As CLMKernel = Nothing
        m.GetKernel(k)
        obj = New NETComClass
        obj.Init(k, New PropertyGrid)
        obj.SetObject(m)
        ' Only browsable descriptors are requested, so the collection's indexer returns Nothing
        ' for a property hidden from the grid; obj goes back ByRef so GetValue and SetValue act on
        ' the instance these descriptors describe.
        Return TypeDescriptor.GetProperties(obj, {BrowsableAttribute.Yes})
    End Function

    <Test>
    Public Sub FrameSettingsLockWithTheFrameStyle()
        Dim m As CLMMenuSystem = NewMenu()
        Dim obj As NETComClass = Nothing
        Dim props As PropertyDescriptorCollection = GridProperties(m, obj)
        ' Each row holds a frame style, then 1 if FrameColor should be read-only, then 1 if
        ' FrameWidth should be: style 0 locks both, style 1 locks neither, style 2 locks the width
        ' only.
        For Each frame As Integer() In {New Integer() {0, 1, 1}, New Integer() {1, 0, 0}, New Integer() {2, 0, 1}}
            ' The write goes through the descriptor, as the grid would make it, and IsReadOnly is
            ' read again after each write.
            props("FrameStyle").SetValue(obj, frame(0))
            Assert.AreEqual(frame(0), m.frameStyle)
            Assert.AreEqual(frame(1) = 1, props("FrameColor").IsReadOnly, "FrameColor with frame style " & frame(0))
            Assert.AreEqual(frame(2) = 1, props("FrameWidth").IsReadOnly, "FrameWidth with frame style " & frame(0))
        Next
        ' The colour is set on the menu after the descriptors were made, so the assert shows
        ' GetValue reads the menu at call time.
        m.frameColor = "#123456"
        Assert.AreEqual("#123456", props("FrameColor").GetValue(obj))
    End Sub

    <Test>
    Public Sub DimensionsLockUnlessTheirSizingIsOne()
        Dim m As CLMMenuSystem = NewMenu()
        Dim obj As NETComClass = Nothing
        Dim props As PropertyDescriptorCollection = GridProperties(m, obj)
        ' sizingSub becomes 1 - Sign(sizing): 0 gives 1, 1 gives 0, 2 gives 0, so the sub pair is
        ' checked both unlocked and locked.
        For Each sizing As Integer In {0, 1, 2}
            m.sizingRoot = sizing
            m.sizingSub = 1 - Math.Sign(sizing)
            ' The two asserts together demand all or nothing: with sizing other than 1 both root
            ' dimensions are read-only, and with sizing 1 neither is, so a case where only one is
            ' locked fails.
            Assert.AreEqual(sizing <> 1, props("DimRootWidth").IsReadOnly And props("DimRootHeight").IsReadOnly, "root sizing " & sizing)
            Assert.AreEqual(sizing = 1, Not (props("DimRootWidth").IsReadOnly Or props("DimRootHeight").IsReadOnly), "root sizing " & sizing)
            Assert.AreEqual(m.sizingSub <> 1, props("DimSubWidth").IsReadOnly And props("DimSubHeight").IsReadOnly, "sub sizing " & m.sizingSub)
        Next
        ' As with FrameColor above, a value set on the menu later is what the descriptor returns.
        m.dimRootWidth = 120
        Assert.AreEqual(120, props("DimRootWidth").GetValue(obj))
    End Sub

    <Test>
    Public Sub InheritedSettingsAreHiddenOrReadOnly()
        Dim m As CLMMenuSystem = NewMenu()
        ' Set before the descriptors exist, and read back through the read-only Width descriptor
        ' at the end.
        m.Width = 300
        Dim obj As NETComClass = Nothing
        Dim props As PropertyDescriptorCollection = GridProperties(m, obj)
        ' Assert.IsNull passes for these names because a missing name gives Nothing from the
        ' browsable collection.
        For Each hidden As String In {"Delai_App", "Delai_DisApp", "Maximize", "Effect", "Link", "ToolTip", "RollOver", "Event_Action"}
            Assert.IsNull(props(hidden), hidden)
        Next
        ' Width and Height stay in the grid but locked, and their Category is the raw key
        ' CAT_OPTIONS.
        For Each shown As String In {"Width", "Height"}
            Assert.IsTrue(props(shown).IsReadOnly, shown)
            Assert.AreEqual("CAT_OPTIONS", props(shown).Category, shown)
        Next
        Assert.AreEqual(300, props("Width").GetValue(obj))
    End Sub

    ''' <summary>A nested settings object as the host subclasses CMenuSystemProps.</summary>
    Public Class HostMenuProps
        Inherits NETComClass.CMenuSystemProps

        ''' <summary>
        ''' Nothing goes to the base's first and third arguments, and the base's m_props is set to
        ''' the given object, which here carries only the two Invisible flags.
        ''' </summary>
        Public Sub New(ByVal m As CLMMenuSystem, ByVal invisible As Object)
            MyBase.New(Nothing, m, Nothing)
            m_props = invisible
        End Sub

        ''' <summary>
        ''' Each property is a name NestedPropertiesFollowTheStyle expects in or out of the list;
        ''' Texte is not declared here, so it comes from CMenuSystemProps.
        ''' </summary>
        Public Property BGColor As String
        Public Property BGColorInvisible As Boolean
        Public Property FrameColor As String
        Public Property FrameColorInvisible As Boolean
        Public Property FrameThickness As Integer
        Public Property ImageFilename As String
    End Class

    ''' <summary>
    ''' Public fields, not properties, whose values decide in NestedPropertiesFollowTheStyle whether
    ''' BGColor and FrameColor are listed.
    ''' </summary>
    Public Class Invisible
        Public BgColorInvisible As Boolean
        Public FrameColorInvisible As Boolean
    End Class

    <Test>
    Public Sub NestedPropertiesFollowTheStyle()
        Dim m As CLMMenuSystem = NewMenu()
        ' Sets m.Style, builds a new HostMenuProps on each call, and returns its browsable names
        ' sorted, so the arrays compare in a fixed order.
        Dim listed = Function(style As Integer, bgInvisible As Boolean, frameInvisible As Boolean)
                         m.Style = style
                         Dim props As New HostMenuProps(m, New Invisible With {.BgColorInvisible = bgInvisible, .FrameColorInvisible = frameInvisible})
                         Return TypeDescriptor.GetProperties(props, {BrowsableAttribute.Yes}).Cast(Of PropertyDescriptor)().Select(Function(p) p.Name).OrderBy(Function(n) n).ToArray()
                     End Function
        ' Style 0 lists colours and frame and drops BGColor or FrameColor when its flag is True,
        ' while the flags stay listed; style 1 keeps only ImageFilename; style 2 keeps nothing but
        ' Texte, which every style lists.
        Assert.AreEqual({"BGColor", "BGColorInvisible", "FrameColor", "FrameColorInvisible", "FrameThickness", "Texte"}, listed(0, False, False))
        Assert.AreEqual({"BGColorInvisible", "FrameColor", "FrameColorInvisible", "FrameThickness", "Texte"}, listed(0, True, False))
        Assert.AreEqual({"BGColor", "BGColorInvisible", "FrameColorInvisible", "FrameThickness", "Texte"}, listed(0, False, True))
        Assert.AreEqual({"ImageFilename", "Texte"}, listed(1, False, False))
        Assert.AreEqual({"Texte"}, listed(2, False, False))
    End Sub

    Public Class WithFreeText
        ''' <summary>
        ''' Putting the converter on the property lets TypeDescriptor return it as that property's
        ''' Converter.
        ''' </summary>
        <TypeConverter(GetType(ItemsNoEditableConverter))>
        Public Property Caption As String
    End Class

    <Test>
    Public Sub APropertyWithNoValueListIsPlainText()
        ' With no standard values the grid offers no drop-down, and CanConvertFrom(String) lets it
        ' take typed text.
        Dim converter As TypeConverter = TypeDescriptor.GetProperties(GetType(WithFreeText))("Caption").Converter
        Assert.IsInstanceOf(Of ItemsNoEditableConverter)(converter)
        Assert.IsFalse(converter.GetStandardValuesSupported(Nothing))
        Assert.IsTrue(converter.CanConvertFrom(GetType(String)))
    End Sub

End Class

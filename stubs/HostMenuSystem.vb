' Stand-in for the host program's library LMHypMenuSystemWRP9 (the menu-system object and its
' templates), which can't be had here. Templates are kept in a plain "name=value" text file of this
' stand-in's own.
Imports System.Globalization
Imports System.Reflection
Imports LMHypKernelWrp9

Namespace LMHypMenuSystemWRP9

    Public Enum eOrientation
        albPropertyOrientationHorizontal = 0
        albPropertyOrientationVertical = 1
    End Enum

    Public Enum eItemSizing
        albPropertyItemSizing_Variable = 0
        albPropertyItemSizing_Fixed = 1
        albPropertyItemSizing_Largest = 2
    End Enum

    ''' <summary>One menu item: its caption, its link and its sub-items.</summary>
    Public Class CLMMenuItem
        Public caption As String = ""
        Public branch As New CLMBranch
        Public SubItems As New List(Of CLMMenuItem)
    End Class

    Public Class CLMMenuSystem
        Public Items As New List(Of CLMMenuItem)
        Public ObjectName As String = "MenuSystem1"
        Public frameStyle, frameWidth, sizingRoot, sizingSub, Style As Integer
        Public frameColor As String = ""
        Public dimRootWidth, dimRootHeight, dimSubWidth, dimSubHeight As Integer
        Public Width, Height As Integer
        Public Maximize As Boolean
        Public Effect, ToolTip, RollOver, Event_Action As String
        Public Link As New LMWebCreatorKernelRes9.CLink
        Private ReadOnly m_kernel As CLMKernel
        Private ReadOnly m_template As New CLMMenuTemplate

        Public Sub New(ByVal kernel As CLMKernel)
            m_kernel = kernel
        End Sub

        Public Sub GetKernel(ByRef kernel As CLMKernel)
            kernel = m_kernel
        End Sub

        Public Sub GetTemplate(ByRef template As CLMMenuTemplate)
            template = m_template
        End Sub

        Public Sub LoadTemplate(ByVal filename As String)
            m_template.LoadTemplate(filename)
        End Sub
    End Class

    Public Class CLMMenuTemplate
        Public TemplateName As String = ""
        Public TemplateFilename As String = ""
        Public orientation As eOrientation
        Public autoOpenRollOver As Integer
        Public subOffsetX, subOffsetY As Integer
        Private ReadOnly m_styles() As CLMItemStyle = {New CLMItemStyle, New CLMItemStyle}

        Public Sub AllocNew()
            Dim fresh As New CLMMenuTemplate
            CopyFields(fresh, Me)
            m_styles(0) = New CLMItemStyle
            m_styles(1) = New CLMItemStyle
        End Sub

        ''' <summary>Level 0 is the top level, level 1 every sub-level.</summary>
        Public Sub GetItemStyle(ByVal level As Integer, ByRef style As CLMItemStyle)
            style = m_styles(Math.Min(level, 1))
        End Sub

        Public Sub SaveToDisk(ByVal wrapped As Integer)
            Dim values As New Dictionary(Of String, String)
            WriteFields(values, "", Me)
            For level As Integer = 0 To 1
                m_styles(level).Write(values, "L" & level & ".")
            Next
            IO.File.WriteAllLines(TemplateFilename, values.Select(Function(kv) kv.Key & "=" & kv.Value))
        End Sub

        Public Sub LoadTemplate(ByVal filename As String)
            Dim values As New Dictionary(Of String, String)
            For Each line As String In IO.File.ReadAllLines(filename)
                Dim eq As Integer = line.IndexOf("="c)
                If eq > 0 Then values(line.Substring(0, eq)) = line.Substring(eq + 1)
            Next
            AllocNew()
            ReadFields(values, "", Me)
            TemplateFilename = filename
            For level As Integer = 0 To 1
                m_styles(level).Read(values, "L" & level & ".")
            Next
        End Sub

        Friend Shared Sub WriteFields(ByVal values As Dictionary(Of String, String), ByVal prefix As String, ByVal obj As Object)
            For Each f As FieldInfo In obj.GetType().GetFields(BindingFlags.Public Or BindingFlags.Instance)
                If IsPlain(f) Then values(prefix & f.Name) = Convert.ToString(f.GetValue(obj), CultureInfo.InvariantCulture)
            Next
        End Sub

        Friend Shared Sub ReadFields(ByVal values As Dictionary(Of String, String), ByVal prefix As String, ByVal obj As Object)
            For Each f As FieldInfo In obj.GetType().GetFields(BindingFlags.Public Or BindingFlags.Instance)
                Dim s As String = Nothing
                If Not IsPlain(f) OrElse Not values.TryGetValue(prefix & f.Name, s) Then Continue For
                If f.FieldType.IsEnum Then
                    f.SetValue(obj, [Enum].Parse(f.FieldType, s))
                Else
                    f.SetValue(obj, Convert.ChangeType(s, f.FieldType, CultureInfo.InvariantCulture))
                End If
            Next
        End Sub

        Friend Shared Sub CopyFields(ByVal source As Object, ByVal target As Object)
            For Each f As FieldInfo In source.GetType().GetFields(BindingFlags.Public Or BindingFlags.Instance)
                If IsPlain(f) Then f.SetValue(target, f.GetValue(source))
            Next
        End Sub

        Private Shared Function IsPlain(ByVal f As FieldInfo) As Boolean
            Return f.FieldType Is GetType(String) OrElse f.FieldType.IsPrimitive OrElse f.FieldType.IsEnum
        End Function
    End Class

    ''' <summary>The style of one menu level: sizing, frame, and its normal and rollover looks.</summary>
    Public Class CLMItemStyle
        Public sizing As eItemSizing = eItemSizing.albPropertyItemSizing_Largest
        Public itemWidth As Integer = 100
        Public itemHeight As Integer = 20
        Public frameStyle, frameWidth As Integer
        Public frameColor As String = "#000000"
        Public useRollover As Boolean = True
        Private ReadOnly m_normal As New CLMItemSubStyle
        Private ReadOnly m_rollover As New CLMItemSubStyle

        Public Sub GetNormal(ByRef style As CLMItemSubStyle)
            style = m_normal
        End Sub

        Public Sub GetRollover(ByRef style As CLMItemSubStyle)
            style = m_rollover
        End Sub

        Friend Sub Write(ByVal values As Dictionary(Of String, String), ByVal prefix As String)
            CLMMenuTemplate.WriteFields(values, prefix, Me)
            m_normal.Write(values, prefix & "N.")
            m_rollover.Write(values, prefix & "R.")
        End Sub

        Friend Sub Read(ByVal values As Dictionary(Of String, String), ByVal prefix As String)
            CLMMenuTemplate.ReadFields(values, prefix, Me)
            m_normal.Read(values, prefix & "N.")
            m_rollover.Read(values, prefix & "R.")
        End Sub
    End Class

    ''' <summary>A look (normal or rollover): font, text, background images with masks, border.</summary>
    Public Class CLMItemSubStyle
        Public lfHeight As Integer = -12
        Public lfWidth, lfEscapement, lfOrientation, lfWeight As Integer
        Public lfItalic, lfUnderline, lfStrikeOut, lfCharSet, lfOutPrecision, lfClipPrecision, lfQuality, lfPitchAndFamily As Byte
        Public lfFaceName As String = SystemFonts.DefaultFont.FontFamily.Name
        Public alignment As Integer
        Public textColor As String = "#000000"
        Public backColor As String = "#FFFFFF"
        Public borderColor As String = "#000000"
        Public borderWidth As Integer
        Public useFont As Boolean = True
        Public useBack As Boolean = True
        Public useBorder As Boolean = True
        Private ReadOnly m_images() As String = {"", "", ""}
        ''' <summary>For each image, its masks as (mask, source) pairs.</summary>
        Private ReadOnly m_masks() As List(Of String()) = {New List(Of String()), New List(Of String()), New List(Of String())}

        Public Sub GetFont(ByRef height As Integer, ByRef width As Integer, ByRef escapement As Integer, ByRef orientation As Integer, ByRef weight As Integer, _
                           ByRef italic As Byte, ByRef underline As Byte, ByRef strikeOut As Byte, ByRef charSet As Byte, ByRef outPrecision As Byte, ByRef clipPrecision As Byte, _
                           ByRef quality As Byte, ByRef pitchAndFamily As Byte, ByRef faceName As String)
            height = lfHeight : width = lfWidth : escapement = lfEscapement : orientation = lfOrientation : weight = lfWeight
            italic = lfItalic : underline = lfUnderline : strikeOut = lfStrikeOut : charSet = lfCharSet : outPrecision = lfOutPrecision
            clipPrecision = lfClipPrecision : quality = lfQuality : pitchAndFamily = lfPitchAndFamily : faceName = lfFaceName
        End Sub

        Public Sub SetFont(ByVal height As Integer, ByVal width As Integer, ByVal escapement As Integer, ByVal orientation As Integer, ByVal weight As Integer, _
                           ByVal italic As Byte, ByVal underline As Byte, ByVal strikeOut As Byte, ByVal charSet As Byte, ByVal outPrecision As Byte, ByVal clipPrecision As Byte, _
                           ByVal quality As Byte, ByVal pitchAndFamily As Byte, ByVal faceName As String)
            lfHeight = height : lfWidth = width : lfEscapement = escapement : lfOrientation = orientation : lfWeight = weight
            lfItalic = italic : lfUnderline = underline : lfStrikeOut = strikeOut : lfCharSet = charSet : lfOutPrecision = outPrecision
            lfClipPrecision = clipPrecision : lfQuality = quality : lfPitchAndFamily = pitchAndFamily : lfFaceName = faceName
        End Sub

        Public Function GetBackImage(ByVal image As Integer) As String
            Return m_images(image)
        End Function

        Public Sub SetBackImage(ByVal image As Integer, ByVal filename As String)
            m_images(image) = filename
        End Sub

        Public Sub GetNMasks(ByVal image As Integer, ByRef count As Integer)
            count = m_masks(image).Count
        End Sub

        Public Sub GetMask(ByVal image As Integer, ByVal index As Integer, ByRef mask As String, ByRef source As String)
            mask = m_masks(image)(index)(0)
            source = m_masks(image)(index)(1)
        End Sub

        Public Sub AddMask(ByVal image As Integer, ByVal mask As String, ByVal source As String)
            m_masks(image).Add({mask, source})
        End Sub

        Public Sub ClearMasks(ByVal image As Integer)
            m_masks(image).Clear()
        End Sub

        Friend Sub Write(ByVal values As Dictionary(Of String, String), ByVal prefix As String)
            CLMMenuTemplate.WriteFields(values, prefix, Me)
            For i As Integer = 0 To 2
                values(prefix & "image" & i) = m_images(i)
                For m As Integer = 0 To m_masks(i).Count - 1
                    values(prefix & "mask" & i & "." & m) = m_masks(i)(m)(0) & "|" & m_masks(i)(m)(1)
                Next
            Next
        End Sub

        Friend Sub Read(ByVal values As Dictionary(Of String, String), ByVal prefix As String)
            CLMMenuTemplate.ReadFields(values, prefix, Me)
            Dim s As String = Nothing
            For i As Integer = 0 To 2
                m_images(i) = If(values.TryGetValue(prefix & "image" & i, s), s, "")
                m_masks(i).Clear()
                Dim m As Integer = 0
                While values.TryGetValue(prefix & "mask" & i & "." & m, s)
                    Dim bar As Integer = s.IndexOf("|"c)
                    AddMask(i, s.Substring(0, bar), s.Substring(bar + 1))
                    m += 1
                End While
            Next
        End Sub
    End Class

End Namespace

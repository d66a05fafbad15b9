' Wraps late-bound HTML DOM objects so that their attributes can be edited as string properties in
' a property grid. HTML_BaseElement holds the underlying element, and the per-tag subclasses
' (anchor, DIV, heading, IMG, P, TABLE) add attributes specific to that tag. Each getter reads the
' DOM member and converts it with CStr, and each setter writes the value straight back. The
' StringConverter subclasses supply fixed dropdown lists, which TypeConverter attributes attach to
' properties. HTMLStyleSheet keeps parsed selector rules and filters them down to class selectors.
Imports System.Collections.Generic
Imports System.Collections
Imports System.Drawing.Design
Imports System.ComponentModel

''' <summary>
''' The StyleSheet as returned by the IHTMLDocument2 interface
''' </summary>
Friend Class HTMLStyleSheet
  ''' <summary>
  ''' Holds every parsed selector rule. The constructor creates the list, so the two
  ''' ContainsSelectors overloads never see Nothing. The overload without arguments keeps rules
  ''' whose ElementName compares equal to "" and whose _Class is not empty. The other overload
  ''' matches ElementName against a VB Like pattern: for example, "*" accepts rules for any element,
  ''' and "p" accepts "p.note". A "#main" rule leaves both names Nothing. In VB, Nothing = "" is
  ''' True but Nothing &lt;&gt; "" is False, so such a rule passes the element test and still fails
  ''' the class test.
  ''' </summary>
  Public Rules As List(Of HTMLStyleSheetRule)
  Public Sub New()
    Rules = New List(Of HTMLStyleSheetRule)
  End Sub
  ''' <summary>
  ''' Gets the stylesheet selectors that specify a Classname without an ElementName
  ''' They will be in the format of  .some_class
  ''' </summary>
  ''' <returns>A list of stylesheet selectors</returns>
  Public Function ContainsSelectors() As List(Of HTMLStyleSheetRule)
    'Find the stylesheet selectors that match .name
    Return Rules.FindAll(Function(p As HTMLStyleSheetRule) p.ElementName = "" And p._Class <> "")
  End Function
  ''' <summary>
  ''' Gets the stylesheet selectors that specify an ElementName and a Classname
  ''' will only return stylesheet selectors that match the specified ElementName
  ''' </summary>
  ''' <param name="ForTagName">Pattern for the ElementName</param>
  ''' <returns>A list of stylesheet selectors that match ForTagName</returns>
  Public Function ContainsSelectors(ByVal ForTagName As String) As List(Of HTMLStyleSheetRule)
    'Find the stylesheet selector that matches ForTagName.name
    Return Rules.FindAll(Function(p As HTMLStyleSheetRule) p.ElementName Like ForTagName And p._Class <> "")
  End Function
  ''' <summary>
  ''' A single Stylesheet class
  ''' </summary>
  Friend Class HTMLStyleSheetRule
    Implements IEnumerable

    ''' <summary>
    ''' The raw selector exactly as given to the constructor; ElementName and _Class are derived
    ''' from it.
    ''' </summary>
    Private _selectorText As String
    ''' <summary>
    ''' These two backing fields stay Nothing whenever the constructor skips parsing or its
    ''' Substring call throws.
    ''' </summary>
    Private _ElementName As String
    Private __Class As String

    Public Property selectorText() As String
      Get
        Return _selectorText
      End Get
      Set(ByVal value As String)
        _selectorText = value
      End Set
    End Property
    Public Property ElementName() As String
      Get
        Return _ElementName
      End Get
      Set(ByVal value As String)
        _ElementName = value
      End Set
    End Property
    Public Property _Class() As String
      Get
        Return __Class
      End Get
      Set(ByVal value As String)
        __Class = value
      End Set
    End Property
    ''' <summary>
    ''' Splits a selector at its first dot. For "p.note", IndexOf gives 1, so ElementName is "p" and
    ''' _Class is "note". For ".warn", ElementName is "" and _Class is "warn". For "a.b.c",
    ''' ElementName is "a" and _Class is "b.c". _selectorText must not be Nothing, because the
    ''' Contains call sits outside the Try block.
    ''' </summary>
    Public Sub New(ByVal _selectorText As String)
      selectorText = _selectorText
      ' Selectors containing "#" are left unparsed, so both of their names remain Nothing.
      If Not selectorText.Contains("#") Then
        Try
          ' If there is no dot, IndexOf returns -1 and Substring(0, -1) throws. The empty Catch
          ' swallows that error before either name is assigned, so "h1" ends up with no
          ' ElementName and no _Class.
          ElementName = selectorText.Substring(0, selectorText.IndexOf("."))
          _Class = selectorText.Substring(selectorText.IndexOf(".") + 1)
        Catch
        End Try
      End If
    End Sub


    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
      Throw New NotImplementedException
    End Function
  End Class
End Class
''' <summary>
''' Returns a list of supported targets for the href tag
''' </summary>
Friend Class hrefTargetOptions
  Inherits StringConverter
  ''' <summary>
  ''' Returning True makes the property grid show a dropdown for the attached property. Because the
  ''' exclusive flag is not overridden, it keeps the base default of False, so the user may still
  ''' type a value that is not in the list.
  ''' </summary>
  Public Overrides Function GetStandardValuesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
    Return True
  End Function
  Public Overrides Function GetStandardValues(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
    ' The leading empty entry lets the user clear the target from the dropdown.
    Dim strList() As String = {"", "_blank", "_self", "_parent", "_top"}
    Return New TypeConverter.StandardValuesCollection(strList)
  End Function
End Class
''' <summary>
''' Anchor element whose href and target are read and written late-bound on the wrapped DOM object.
''' </summary>
Friend Class HTML_A : Inherits HTML_BaseElement
#Region " href Property "
  <System.ComponentModel.Category("General"), System.ComponentModel.Description("href (destination URL) of the hyperlink element")> _
  Public Property href() As String
    Get
      Return CStr(m_HTMLElement.href)
    End Get
    Set(ByVal Value As String)
      m_HTMLElement.href = Value
    End Set
  End Property
#End Region
#Region " target Property "
  ''' <summary>
  ''' Attaches the hrefTargetOptions list, so target gets a dropdown of the standard frame names.
  ''' </summary>
  <System.ComponentModel.TypeConverter(GetType(hrefTargetOptions))> _
  <System.ComponentModel.Category("General"), System.ComponentModel.Description("target of the hyperlink element")> _
  Public Property target() As String
    Get
      Return CStr(m_HTMLElement.target)
    End Get
    Set(ByVal Value As String)
      m_HTMLElement.target = Value
    End Set
  End Property
#End Region
End Class
''' <summary>
''' Returns a list of supported values for image alignment
''' </summary>
Friend Class ImageAlignmentOptions
  Inherits StringConverter
  ''' <summary>
  ''' Same dropdown pattern as hrefTargetOptions, here with image alignment keywords.
  ''' </summary>
  Public Overrides Function GetStandardValuesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
    Return True
  End Function
  Public Overrides Function GetStandardValues(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
    ' Includes "middle", "top" and "bottom", which the text alignment list lacks; HTML_Img.Align
    ' uses this list.
    Dim strList() As String = {"", "middle", "left", "top", "bottom", "right"}
    Return New TypeConverter.StandardValuesCollection(strList)
  End Function
End Class
''' <summary>
''' Returns a list of supported values for text alignment
''' </summary>
Friend Class TextAlignmentOptions
  Inherits StringConverter
  ''' <summary>
  ''' Dropdown used by the Align properties of DIV, heading, P and TABLE.
  ''' </summary>
  Public Overrides Function GetStandardValuesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
    Return True
  End Function
  Public Overrides Function GetStandardValues(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
    Dim strList() As String = {"", "left", "right", "center", "justify"}
    Return New TypeConverter.StandardValuesCollection(strList)
  End Function
End Class
''' <summary>
''' Returns a list of supported values for table cell vertical alignment
''' </summary>
Friend Class TableVAlignmentOptions
  Inherits StringConverter
  ''' <summary>
  ''' Dropdown of vertical alignment keywords for table cells, with an empty first entry.
  ''' </summary>
  Public Overrides Function GetStandardValuesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
    Return True
  End Function
  Public Overrides Function GetStandardValues(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
    Dim strList() As String = {"", "top", "middle", "bottom", "baseline"}
    Return New TypeConverter.StandardValuesCollection(strList)
  End Function
End Class
''' <summary>
''' Supplies a standard value list that holds only the empty string, so its dropdown shows a single
''' blank entry.
''' </summary>
Friend Class CSSClassOptions
  Inherits StringConverter
  Public Overrides Function GetStandardValuesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
    Return True
  End Function
  Public Overrides Function GetStandardValues(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
    Dim strList() As String = {""}
    Return New TypeConverter.StandardValuesCollection(strList)
  End Function
End Class
''' <summary>
''' This is a base for all HTML elements.
''' </summary>
<System.ComponentModel.DefaultProperty("HTMLTagName")> _
Friend Class HTML_BaseElement
  ''' <summary>
  ''' The late-bound DOM element behind every property in this class and its subclasses. It must be
  ''' assigned through HTMLElement before any other property is read or written. A late-bound member
  ''' access on Nothing throws.
  ''' </summary>
  Protected m_HTMLElement As Object = Nothing
#Region " HTMLElement Property "
  ''' <summary>
  ''' Browsable(False) keeps the raw COM object out of the property grid; BaseURL is hidden the same
  ''' way.
  ''' </summary>
  <System.ComponentModel.Browsable(False)> _
  Public Property HTMLElement() As Object
    Get
      Return m_HTMLElement
    End Get
    Set(ByVal Value As Object)
      m_HTMLElement = Value
    End Set
  End Property
#End Region
#Region " BaseURL Property "
  <System.ComponentModel.Browsable(False)> _
  Public Property BaseURL() As String
    Get
      Return CStr(m_HTMLElement.BaseURL)
    End Get
    Set(ByVal Value As String)
      m_HTMLElement.BaseURL = Value
    End Set
  End Property
#End Region
#Region " Style Property "
  <System.ComponentModel.Category("CSS"), System.ComponentModel.Description("CSS style rules list the element")> _
    Public Property Style() As String
    Get
      ' Goes through the element's style object, so the whole inline style is edited as a single
      ' cssText string rather than as separate CSS properties.
      Return CStr(m_HTMLElement.style.csstext)
    End Get
    Set(ByVal Value As String)
      m_HTMLElement.style.csstext = Value
    End Set
  End Property
#End Region
#Region " ClassName Property "
  <System.ComponentModel.Category("CSS"), System.ComponentModel.Description("CSS Classname for the element")> _
    Public Property ClassName() As String
    Get
      ' Reads the element's ClassName member, that is, the value of the HTML class attribute.
      Return CStr(m_HTMLElement.ClassName)
    End Get
    Set(ByVal Value As String)
      m_HTMLElement.ClassName = Value
    End Set
  End Property
#End Region
#Region " ID Property "
  ''' <summary>
  ''' Gets the ID of the element
  ''' </summary>
  <System.ComponentModel.Category("General"), System.ComponentModel.Description("READ ONLY: ID attribute of the element")> _
  Public ReadOnly Property ID() As String
    Get
      ' Having no setter makes the property grid show ID as read-only.
      Return CStr(m_HTMLElement.ID)
    End Get
  End Property
#End Region
#Region " HTMLTagName Property "
  ''' <summary>
  ''' Return the HTML element tagname
  ''' </summary>
  <System.ComponentModel.Category("General"), System.ComponentModel.Description("READ ONLY: tag name of the element")> _
    Public ReadOnly Property HTMLTagName() As String
    Get
      ' DefaultProperty on the class names this property, so the grid selects the tag name first
      ' when an element is shown.
      Return CStr(m_HTMLElement.tagname)
    End Get
  End Property
#End Region
End Class
''' <summary>
''' This is a base for all HTML styles.
''' </summary>
Friend Class HTML_BaseStyle
  ''' <summary>
  ''' The late-bound style object used by every property below. Like m_HTMLElement, it must be set
  ''' through HTMLStyle before any other member is used.
  ''' </summary>
  Protected m_HTMLStyle As Object = Nothing
#Region " HTMLStyle Property "
  Public Property HTMLStyle() As Object
    Get
      Return m_HTMLStyle
    End Get
    Set(ByVal Value As Object)
      m_HTMLStyle = Value
    End Set
  End Property
#End Region
#Region " cssText Property "
  ''' <summary>
  ''' Summary of the style
  ''' </summary>
  Public Property CSSText() As String
    Get
      ' The full declaration text of the style. Writing it replaces every declaration at once,
      ' including the background ones exposed separately below.
      Return CStr(m_HTMLStyle.CSSText)
    End Get
    Set(ByVal Value As String)
      m_HTMLStyle.CSSText = Value
    End Set
  End Property
#End Region
#Region " BackgroundURL Property "
  Public Property background() As String
    Get
      ' Shorthand background value; the more specific background properties below read and write
      ' their own DOM members independently.
      Return CStr(m_HTMLStyle.background)
    End Get
    Set(ByVal Value As String)
      m_HTMLStyle.background = Value
    End Set
  End Property
#End Region
#Region " BACKGROUNDATTACHMENT Property "
  Public Property backgroundAttachment() As String
    Get
      Return CStr(m_HTMLStyle.backgroundAttachment)
    End Get
    Set(ByVal Value As String)
      m_HTMLStyle.backgroundAttachment = Value
    End Set
  End Property
#End Region
#Region " BACKGROUNDCOLOR Property "
  Public Property backgroundColor() As String
    Get
      Return CStr(m_HTMLStyle.backgroundColor)
    End Get
    Set(ByVal Value As String)
      m_HTMLStyle.backgroundColor = Value
    End Set
  End Property
#End Region
#Region " BACKGROUNDIMAGE Property "
  Public Property backgroundImage() As String
    Get
      Return CStr(m_HTMLStyle.backgroundImage)
    End Get
    Set(ByVal Value As String)
      m_HTMLStyle.backgroundImage = Value
    End Set
  End Property
#End Region
#Region " BACKGROUNDPOSITION Property "
  Public Property backgroundPosition() As String
    Get
      Return CStr(m_HTMLStyle.backgroundPosition)
    End Get
    Set(ByVal Value As String)
      m_HTMLStyle.backgroundPosition = Value
    End Set
  End Property
#End Region
#Region " BACKGROUNDREPEAT Property "
  Public Property backgroundRepeat() As String
    Get
      Return CStr(m_HTMLStyle.backgroundRepeat)
    End Get
    Set(ByVal Value As String)
      m_HTMLStyle.backgroundRepeat = Value
    End Set
  End Property
#End Region
End Class
''' <summary>
''' DIV wrapper that adds only Align, edited through the text alignment dropdown.
''' </summary>
Friend Class HTML_DIV : Inherits HTML_BaseElement
#Region " Align Property "
  <System.ComponentModel.TypeConverter(GetType(TextAlignmentOptions))> _
  <System.ComponentModel.Category("Layout"), System.ComponentModel.Description("Specifies the alignment of the content inside a <div> element")> _
  Public Property [Align]() As String
    Get
      Return CStr(m_HTMLElement.Align)
    End Get
    Set(ByVal Value As String)
      m_HTMLElement.align = Value
    End Set
  End Property
#End Region
End Class
''' <summary>
''' Shared wrapper for heading elements, with the same single Align property as DIV.
''' </summary>
Friend Class HTML_Heading : Inherits HTML_BaseElement
#Region " Align Property "
  <System.ComponentModel.TypeConverter(GetType(TextAlignmentOptions))> _
  <System.ComponentModel.Category("Layout"), System.ComponentModel.Description("Specifies the alignment of the content inside a heading element")> _
  Public Property [Align]() As String
    Get
      Return CStr(m_HTMLElement.Align)
    End Get
    Set(ByVal Value As String)
      m_HTMLElement.align = Value
    End Set
  End Property
#End Region
End Class
''' <summary>
''' Image wrapper. Every value passes through as a string, so Width, Height and Border accept
''' whatever text the DOM will take.
''' </summary>
Friend Class HTML_Img : Inherits HTML_BaseElement
#Region " SRC Property "
  <System.ComponentModel.Category("General")> _
  Public Property [SRC]() As String
    Get
      Return CStr(m_HTMLElement.src)
    End Get
    Set(ByVal Value As String)
      m_HTMLElement.src = Value
    End Set
  End Property
#End Region
#Region " Align Property "
  ''' <summary>
  ''' Uses ImageAlignmentOptions rather than the text alignment list, because image alignment allows
  ''' vertical keywords.
  ''' </summary>
  <System.ComponentModel.TypeConverter(GetType(ImageAlignmentOptions))> _
  <System.ComponentModel.Category("Layout")> _
  Public Property [Align]() As String
    Get
      Return CStr(m_HTMLElement.align)
    End Get
    Set(ByVal Value As String)
      m_HTMLElement.align = Value
    End Set
  End Property
#End Region
#Region " Alt Property "
  <System.ComponentModel.Category("General")> _
  Public Property [Alt]() As String
    Get
      Return CStr(m_HTMLElement.alt)
    End Get
    Set(ByVal Value As String)
      m_HTMLElement.alt = Value
    End Set
  End Property
#End Region
#Region " Width Property "
  <System.ComponentModel.Category("Layout")> _
  Public Property Width() As String
    Get
      Return CStr(m_HTMLElement.Width)
    End Get
    Set(ByVal Value As String)
      m_HTMLElement.Width = Value
    End Set
  End Property
#End Region
#Region " Height Property "
  <System.ComponentModel.Category("Layout")> _
  Public Property [Height]() As String
    Get
      Return CStr(m_HTMLElement.Height)
    End Get
    Set(ByVal Value As String)
      m_HTMLElement.Height = Value
    End Set
  End Property
#End Region
#Region " Border Property "
  <System.ComponentModel.Category("Layout")> _
  Public Property [Border]() As String
    Get
      Return CStr(m_HTMLElement.Border)
    End Get
    Set(ByVal Value As String)
      m_HTMLElement.Border = Value
    End Set
  End Property
#End Region
End Class
''' <summary>
''' Paragraph wrapper with the text alignment dropdown.
''' </summary>
Friend Class HTML_P : Inherits HTML_BaseElement
#Region " Align Property "
  <System.ComponentModel.TypeConverter(GetType(TextAlignmentOptions))> _
  <System.ComponentModel.Category("Layout"), System.ComponentModel.Description("Specifies the alignment of the text within a paragraph")> _
  Public Property [Align]() As String
    Get
      Return CStr(m_HTMLElement.Align)
    End Get
    Set(ByVal Value As String)
      m_HTMLElement.align = Value
    End Set
  End Property
#End Region
End Class
''' <summary>
''' Table wrapper. The BGColor, Border, CellPadding and CellSpacing setters remove their attribute
''' when given an empty value, while the other setters always assign.
''' </summary>
Friend Class HTML_TABLE : Inherits HTML_BaseElement
#Region " Align Property "
  <System.ComponentModel.TypeConverter(GetType(TextAlignmentOptions))> _
  <System.ComponentModel.Category("Layout")> _
  Public Property [Align]() As String
    Get
      Return CStr(m_HTMLElement.Align)
    End Get
    Set(ByVal Value As String)
      m_HTMLElement.align = Value
    End Set
  End Property
#End Region
#Region " BGColor Property "
  <System.ComponentModel.Category("Layout")> _
  Public Property bgColor() As String
    Get
      Return CStr(m_HTMLElement.BGColor)
    End Get
    Set(ByVal Value As String)
      ' VB treats "" and Nothing as equal in this comparison, so clearing the field in the grid
      ' removes the BGColor attribute instead of setting it to an empty string.
      If Value = Nothing Then
        m_HTMLElement.removeattribute("BGColor", 0)
      Else
        m_HTMLElement.BGColor = Value
      End If
    End Set
  End Property
#End Region
#Region " Border Property "
  <System.ComponentModel.Category("Layout")> _
  Public Property [Border]() As String
    Get
      Return CStr(m_HTMLElement.Border)
    End Get
    Set(ByVal Value As String)
      ' Same removal rule as bgColor: an empty or Nothing value deletes the Border attribute.
      If Value = Nothing Then
        m_HTMLElement.removeattribute("Border", 0)
      Else
        m_HTMLElement.Border = Value
      End If
    End Set
  End Property
#End Region
#Region " CellPadding Property "
  <System.ComponentModel.Category("Layout")> _
  Public Property CellPadding() As String
    Get
      Return CStr(m_HTMLElement.CellPadding)
    End Get
    Set(ByVal Value As String)
      ' An empty value removes CellPadding; any other text is assigned as given.
      If Value = Nothing Then
        m_HTMLElement.removeattribute("CellPadding", 0)
      Else
        m_HTMLElement.CellPadding = Value
      End If
    End Set
  End Property
#End Region
#Region " CellSpacing Property "
  <System.ComponentModel.Category("Layout")> _
  Public Property CellSpacing() As String
    Get
      Return CStr(m_HTMLElement.CellSpacing)
    End Get
    Set(ByVal Value As String)
      ' An empty value removes CellSpacing; any other text is assigned as given.
      If Value = Nothing Then
        m_HTMLElement.removeattribute("CellSpacing", 0)
      Else
        m_HTMLElement.CellSpacing = Value
      End If
    End Set
  End Property
#End Region
#Region " Frame Property "
  ''' <summary>
  ''' Assigned directly, even when empty, with no removal step.
  ''' </summary>
  <System.ComponentModel.Category("General")> _
  Public Property Frame() As String
    Get
      Return CStr(m_HTMLElement.Frame)
    End Get
    Set(ByVal Value As String)
      m_HTMLElement.Frame = Value
    End Set
  End Property
#End Region
#Region " Rules Property "
  ''' <summary>
  ''' The table's HTML rules attribute. It is unrelated to HTMLStyleSheet.Rules and is also assigned
  ''' directly, without removal.
  ''' </summary>
  <System.ComponentModel.Category("General")> _
  Public Property Rules() As String
    Get
      Return CStr(m_HTMLElement.Rules)
    End Get
    Set(ByVal Value As String)
      m_HTMLElement.Rules = Value
    End Set
  End Property
#End Region
#Region " Width Property "
  <System.ComponentModel.Category("Layout")> _
  Public Property Width() As String
    Get
      Return CStr(m_HTMLElement.Width)
    End Get
    Set(ByVal Value As String)
      ' Width is written as given, including an empty string, unlike the removal setters above.
      m_HTMLElement.Width = Value
    End Set
  End Property
#End Region
End Class

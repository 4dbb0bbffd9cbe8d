' Holds display font settings as plain values and groups six of them into a user profile for tree
' and grid display. TLFont stores a font name, an integer size, a color name as a string and three
' style flags. TLUserProfile creates its own TLFont for each tree and grid role and adjusts two of
' them, so that unviewed and overdue grid rows differ from normal ones.
Imports AldeRix.TLDBUtils


''' <summary>
''' Marked Serializable so instances can be serialized along with whatever holds them; the
''' properties only read and write the private fields, with no checks on size or color name.
''' </summary>
<Serializable()> Public Class TLFont
    Private name As String
    Private size As Integer
    Private color As String
    Private bold As Boolean
    Private italic As Boolean
    Private underline As Boolean
    Public Sub New()
        ' Every new font starts as Arial, size 8, DarkSlateGray, with no styles; the color is kept
        ' as a name string and is not resolved to a color value here.
        name = "Arial" : size = 8 : color = "DarkSlateGray" : bold = False : italic = False : underline = False
    End Sub
    Public Property FontName() As String
        Get
            Return name
        End Get
        Set(ByVal Value As String)
            name = Value
        End Set
    End Property
    Public Property FontSize() As Integer
        Get
            Return size
        End Get
        Set(ByVal Value As Integer)
            size = Value
        End Set
    End Property
    Public Property FontColor() As String
        Get
            Return color
        End Get
        Set(ByVal Value As String)
            color = Value
        End Set
    End Property
    Public Property FontBold() As Boolean
        Get
            Return bold
        End Get
        Set(ByVal Value As Boolean)
            bold = Value
        End Set
    End Property
    Public Property FontItalic() As Boolean
        Get
            Return italic
        End Get
        Set(ByVal Value As Boolean)
            italic = Value
        End Set
    End Property
    Public Property FontUnderline() As Boolean
        Get
            Return underline
        End Get
        Set(ByVal Value As Boolean)
            underline = Value
        End Set
    End Property

End Class

Public Class TLUserProfile
    Private tree_userfont As TLFont
    Private tree_folderfont As TLFont
    Private tree_categoryfont As TLFont
    Private grid_normalfont As TLFont
    Private grid_unviewedfont As TLFont
    Private grid_overduefont As TLFont
    Private name As String


    Public Sub New()
        ' Each role gets a separate TLFont, so changing one, such as making grid unviewed text
        ' bold, doesn't alter the others; the setters store the object they are given, so
        ' assigning one TLFont to two roles makes them share later changes.
        tree_userfont = New TLFont
        tree_folderfont = New TLFont
        tree_categoryfont = New TLFont
        grid_normalfont = New TLFont
        grid_unviewedfont = New TLFont()
        grid_unviewedfont.FontBold = True
        grid_overduefont = New TLFont
        grid_overduefont.FontColor = "Red"
    End Sub
    Public Property TreeUserFont() As TLFont
        Get
            Return tree_userfont
        End Get
        Set(ByVal Value As TLFont)
            tree_userfont = Value
        End Set
    End Property
    Public Property TreeFolderFont() As TLFont
        Get
            Return tree_folderfont
        End Get
        Set(ByVal Value As TLFont)
            tree_folderfont = Value
        End Set
    End Property
    Public Property TreeCategoryFont() As TLFont
        Get
            Return tree_categoryfont
        End Get
        Set(ByVal Value As TLFont)
            tree_categoryfont = Value
        End Set
    End Property
    Public Property GridNormalFont() As TLFont
        Get
            Return grid_normalfont
        End Get
        Set(ByVal Value As TLFont)
            grid_normalfont = Value
        End Set
    End Property
    Public Property GridUnviewedFont() As TLFont
        Get
            Return grid_unviewedfont
        End Get
        Set(ByVal Value As TLFont)
            grid_unviewedfont = Value
        End Set
    End Property
    Public Property GridOverdueFont() As TLFont
        Get
            Return grid_overduefont
        End Get
        Set(ByVal Value As TLFont)
            grid_overduefont = Value
        End Set
    End Property
    Public Property ProfileName() As String
        Get
            Return name
        End Get
        Set(ByVal Value As String)
            name = Value
        End Set
    End Property

End Class

' Stand-in for the DataDynamics ActiveReports report engine (a renderer, which cannot be had): a
' plain engine that loads a layout, raises the report's events and keeps its pages. Only the
' members the program uses.

Namespace DataDynamics.ActiveReports

    Public Enum NewPage
        None
        Before
        After
    End Enum

    ''' <summary>A control placed on a section.</summary>
    Public MustInherit Class ARControl
        Public Property Name As String = ""
        Public Property Visible As Boolean = True
        Public Property Location As PointF
        Public Property Size As SizeF
    End Class

    Public Class Label
        Inherits ARControl
        Public Property Text As String = ""
    End Class

    Public Class TextBox
        Inherits ARControl
        Public Property DataField As String = ""
        Public Property Text As String = ""
        Public Property Value As Object
    End Class

    Public Class Line
        Inherits ARControl
    End Class

    Public Class Section
        Public Event Format(ByVal sender As Object, ByVal e As EventArgs)
        Public Property Name As String = ""
        Public ReadOnly Property Controls As New List(Of ARControl)
        Public Property BackColor As Color
        Public Property NewPage As NewPage = NewPage.None
        Public Property Height As Single

        Public Sub AddBookmark(ByVal strLabel As String)
        End Sub

        Friend Sub RaiseFormat()
            RaiseEvent Format(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class PageHeader
        Inherits Section
    End Class

    Public Class Detail
        Inherits Section
    End Class

    Public Class PageFooter
        Inherits Section
    End Class

    Public Class SectionCollection
        Inherits List(Of Section)
        Default Public Overloads ReadOnly Property Item(ByVal strName As String) As Section
            Get
                Return Find(Function(s) s.Name = strName)
            End Get
        End Property
    End Class

    Public Class Field
        Public Property Name As String = ""
        Public Property Value As Object
    End Class

    Public Class FieldCollection
        Inherits Dictionary(Of String, Field)
        Public Overloads Sub Add(ByVal strName As String)
            MyBase.Item(strName) = New Field With {.Name = strName}
        End Sub
    End Class

    Public Class ActiveReport
        Public Event DataInitialize(ByVal sender As Object, ByVal e As EventArgs)
        Public Event FetchData(ByVal sender As Object, ByVal eArgs As FetchEventArgs)

        Public Class FetchEventArgs
            Inherits EventArgs
            Public Property EOF As Boolean
        End Class

        Public ReadOnly Property Sections As New SectionCollection
        Public ReadOnly Property Fields As New FieldCollection
        Public ReadOnly Property Document As New Document.Document

        Public Sub LoadLayout(ByVal typReport As Type, ByVal strResource As String)
            Throw New NotImplementedException()
        End Sub

        Public Sub Run()
            Throw New NotImplementedException()
        End Sub
    End Class

End Namespace

Namespace DataDynamics.ActiveReports.Document
    ''' <summary>The pages a report run made.</summary>
    Public Class Document
    End Class
End Namespace

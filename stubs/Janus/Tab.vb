' Stand-in for the tab control of the outside control suite (Janus.Windows.UI.Tab), written from
' the program's own callers: a WinForms TabControl whose pages are also found by their Key.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Janus.Windows.UI.Tab

    Public Enum TabVisualStyle
        Office2007 = 1
        Office2010
    End Enum

    Public Class TabEventArgs
        Inherits EventArgs
    End Class

    Public Class UITabPage
        Inherits TabPage

        Public Property Key() As String = ""

        ' Selected = True porta la pagina in primo piano nella sua scheda.
        Public Property Selected() As Boolean
            Get
                Return Parent IsNot Nothing AndAlso CType(Parent, TabControl).SelectedTab Is Me
            End Get
            Set(ByVal value As Boolean)
                If value AndAlso Parent IsNot Nothing Then CType(Parent, TabControl).SelectedTab = Me
            End Set
        End Property
    End Class

    Public Class UITabPageCollection
        Private ReadOnly mScheda As TabControl

        Friend Sub New(ByVal scheda As TabControl)
            mScheda = scheda
        End Sub

        Public Sub AddRange(ByVal pages As UITabPage())
            mScheda.TabPages.AddRange(pages)
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As UITabPage
            Get
                Return CType(mScheda.TabPages(index), UITabPage)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal key As String) As UITabPage
            Get
                For Each p As UITabPage In mScheda.TabPages
                    If p.Key = key Then Return p
                Next
                Return Nothing
            End Get
        End Property
    End Class

    Public Class UITab
        Inherits TabControl
        Implements ISupportInitialize

        Private ReadOnly mPagine As UITabPageCollection

        Public Event SelectedTabChanged(ByVal sender As Object, ByVal e As TabEventArgs)

        Public Sub New()
            mPagine = New UITabPageCollection(Me)
        End Sub

        ''' <summary>
        ''' FirstTabOffset and VisualStyle are only stored in this stub, and nothing reads them. In
        ''' the suite's tab control, VisualStyle sets how the tabs are drawn.
        ''' </summary>
        Public Property FirstTabOffset() As Integer
        Public Property VisualStyle() As TabVisualStyle

        Public Shadows ReadOnly Property TabPages() As UITabPageCollection
            Get
                Return mPagine
            End Get
        End Property

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent SelectedTabChanged(Me, New TabEventArgs())
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

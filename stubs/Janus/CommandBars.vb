' Stand-in for the command bars of the outside control suite (Janus.Windows.UI.CommandBars), written
' from the program's own callers. The manager holds the commands by Key; a bar or a context menu
' lists commands that take text, image, sub-commands and state from the manager's command of the
' same Key. At EndInit the manager builds each bar as a WinForms ToolStrip (menu items for the
' menu bar, buttons for the others) and each context menu as a ContextMenuStrip.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Janus.Windows.UI.CommandBars

    ' 0 = a tool bar.
    Public Enum CommandBarType
        Menubar = 1
    End Enum

    Public Enum CommandStyle
        ImageAndText = 1
    End Enum

    ' 0 = an ordinary command.
    Public Enum CommandType
        Separator = 1
        LabelBar = 2
    End Enum

    Public Enum View
        Office = 1
    End Enum

    Public Class CommandEventArgs
        Inherits EventArgs

        Private ReadOnly mComando As UICommand

        Friend Sub New(ByVal comando As UICommand)
            mComando = comando
        End Sub

        Public ReadOnly Property Command() As UICommand
            Get
                Return mComando
            End Get
        End Property
    End Class

    Public Class UICommand
        Private ReadOnly mComandi As New UICommandCollection()
        Private mAbilitato As InheritableBoolean
        Private mVisibile As InheritableBoolean
        ' Il comando del manager con la stessa Key, e gli elementi delle barre che mostrano il comando.
        Friend Principale As UICommand
        Friend ReadOnly Elementi As New List(Of ToolStripItem)

        Public Sub New(ByVal key As String)
            Me.Key = key
            Principale = Me
        End Sub

        Public Property Key() As String
        Public Property Name() As String = ""
        Public Property Text() As String = ""
        Public Property ToolTipText() As String = ""
        Public Property ImageIndex() As Integer = -1
        Public Property Shortcut() As Shortcut
        Public Property CommandType() As CommandType

        Public ReadOnly Property Commands() As UICommandCollection
            Get
                Return mComandi
            End Get
        End Property

        Public Property Enabled() As InheritableBoolean
            Get
                Return mAbilitato
            End Get
            Set(ByVal value As InheritableBoolean)
                mAbilitato = value
                Aggiorna()
            End Set
        End Property

        Public Property Visible() As InheritableBoolean
            Get
                Return mVisibile
            End Get
            Set(ByVal value As InheritableBoolean)
                mVisibile = value
                Aggiorna()
            End Set
        End Property

        Friend ReadOnly Property Attivo() As Boolean
            Get
                Return Enabled <> InheritableBoolean.False AndAlso Principale.Enabled <> InheritableBoolean.False
            End Get
        End Property

        Friend ReadOnly Property Mostrato() As Boolean
            Get
                Return Visible <> InheritableBoolean.False AndAlso Principale.Visible <> InheritableBoolean.False
            End Get
        End Property

        Private Sub Aggiorna()
            For Each el As ToolStripItem In Elementi
                Dim c As UICommand = CType(el.Tag, UICommand)
                el.Enabled = c.Attivo
                el.Visible = c.Mostrato
            Next
        End Sub
    End Class

    Public Class UICommandCollection
        Friend ReadOnly Elenco As New List(Of UICommand)

        Public Sub AddRange(ByVal commands As UICommand())
            Elenco.AddRange(commands)
        End Sub

        Default Public ReadOnly Property Item(ByVal key As String) As UICommand
            Get
                For Each c As UICommand In Elenco
                    If c.Key = key Then Return c
                Next
                Return Nothing
            End Get
        End Property
    End Class

    Public Class UICommandBar
        Inherits ToolStrip
        Implements ISupportInitialize

        Private ReadOnly mComandi As New UICommandCollection()

        Public Event CommandClick(ByVal sender As Object, ByVal e As CommandEventArgs)

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' AllowClose through VisualStyle are only stored, and nothing in this stub reads them.
        ''' VisualStyle, for one, leaves the bar drawn as a plain ToolStrip, whereas in the Janus
        ''' suite it chooses the bar's drawing style.
        ''' </summary>
        Public Property AllowClose() As InheritableBoolean
        Public Property Animation() As DropDownAnimation
        Public Property CommandBarType() As CommandBarType
        Public Property CommandManager() As UICommandManager
        Public Property CommandsStyle() As CommandStyle
        Public Property FullRow() As Boolean
        Public Property Key() As String = ""
        Public Property LockCommandBar() As InheritableBoolean
        Public Property RowIndex() As Integer
        Public Property ShowCustomizeButton() As InheritableBoolean
        Public Property ShowToolTips() As InheritableBoolean
        Public Property VisualStyle() As VisualStyle

        Public ReadOnly Property Commands() As UICommandCollection
            Get
                Return mComandi
            End Get
        End Property

        Friend Sub Costruisci(ByVal manager As UICommandManager)
            Dim menu As Boolean = (CommandBarType = CommandBarType.Menubar)
            If menu Then GripStyle = ToolStripGripStyle.Hidden
            Items.Clear()
            For Each c As UICommand In mComandi.Elenco
                Items.Add(manager.CreaElemento(c, AddressOf Clic, menu))
            Next
        End Sub

        Friend Sub Clic(ByVal c As UICommand)
            RaiseEvent CommandClick(Me, New CommandEventArgs(c))
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UICommandBarCollection
        Friend ReadOnly Elenco As New List(Of UICommandBar)

        Public Sub AddRange(ByVal bars As UICommandBar())
            Elenco.AddRange(bars)
        End Sub
    End Class

    Public Class UIContextMenu
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly mComandi As New UICommandCollection()
        Friend ReadOnly Menu As New ContextMenuStrip()

        Public Event CommandClick(ByVal sender As Object, ByVal e As CommandEventArgs)

        Public Property CommandManager() As UICommandManager
        Public Property Key() As String = ""
        Public Property View() As View
        ''' <summary>
        ''' View and VisualStyle are only stored. The menu stays a plain ContextMenuStrip whatever
        ''' they hold, so they do not change its look as they do in the Janus suite.
        ''' </summary>
        Public Property VisualStyle() As VisualStyle

        Public ReadOnly Property Commands() As UICommandCollection
            Get
                Return mComandi
            End Get
        End Property

        Friend Sub Costruisci(ByVal manager As UICommandManager)
            Menu.Items.Clear()
            For Each c As UICommand In mComandi.Elenco
                Menu.Items.Add(manager.CreaElemento(c, AddressOf Clic, True))
            Next
        End Sub

        Friend Sub Clic(ByVal c As UICommand)
            RaiseEvent CommandClick(Me, New CommandEventArgs(c))
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UIContextMenuCollection
        Friend ReadOnly Elenco As New List(Of UIContextMenu)

        Public Sub AddRange(ByVal menus As UIContextMenu())
            Elenco.AddRange(menus)
        End Sub
    End Class

    ''' <summary>Pannello agganciato a un lato del form che tiene le barre, una per riga (RowIndex).</summary>
    Public Class UIRebar
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly mBarre As New UICommandBarCollection()

        Public Property CommandManager() As UICommandManager
        Public Property VisualStyle() As VisualStyle

        Public ReadOnly Property CommandBars() As UICommandBarCollection
            Get
                Return mBarre
            End Get
        End Property

        ' Le barre si agganciano in alto nell'ordine di RowIndex; il pannello è alto quanto loro.
        Friend Sub Disponi()
            Dim altezza As Integer = 0
            For Each b As UICommandBar In mBarre.Elenco.OrderBy(Function(x) x.RowIndex)
                b.Dock = DockStyle.Top
                Controls.SetChildIndex(b, 0)
                altezza += b.PreferredSize.Height
            Next
            If mBarre.Elenco.Count > 0 Then Height = altezza
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UICommandManager
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly mComandi As New UICommandCollection()
        Private ReadOnly mBarre As New UICommandBarCollection()
        Private ReadOnly mMenu As New UIContextMenuCollection()
        Private ReadOnly mMenuModifica As New UIContextMenu()
        Private mContenitore As ContainerControl

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property TopRebar() As UIRebar
        Public Property BottomRebar() As UIRebar
        Public Property LeftRebar() As UIRebar
        Public Property RightRebar() As UIRebar
        ''' <summary>
        ''' BuiltInTextsData, Id, ShowAddRemoveButton, ShowCustomizeButton and VisualStyle are kept
        ''' but never read by this stub. Setting the manager's VisualStyle therefore changes nothing
        ''' in how its bars and menus are drawn, unlike the Janus suite.
        ''' </summary>
        Public Property BuiltInTextsData() As String = ""
        Public Property Id() As Guid
        Public Property ImageList() As ImageList
        Public Property ShowAddRemoveButton() As InheritableBoolean
        Public Property ShowCustomizeButton() As InheritableBoolean
        Public Property VisualStyle() As VisualStyle

        Public ReadOnly Property Commands() As UICommandCollection
            Get
                Return mComandi
            End Get
        End Property

        Public ReadOnly Property CommandBars() As UICommandBarCollection
            Get
                Return mBarre
            End Get
        End Property

        Public ReadOnly Property ContextMenus() As UIContextMenuCollection
            Get
                Return mMenu
            End Get
        End Property

        Public ReadOnly Property EditContextMenu() As UIContextMenu
            Get
                Return mMenuModifica
            End Get
        End Property

        ' Il form che contiene le barre: i suoi tasti passano prima dal manager (Shortcut dei comandi).
        Public Property ContainerControl() As ContainerControl
            Get
                Return mContenitore
            End Get
            Set(ByVal value As ContainerControl)
                mContenitore = value
                Dim f = TryCast(value, Form)
                If f IsNot Nothing Then
                    f.KeyPreview = True
                    AddHandler f.KeyDown, AddressOf TastoPremuto
                End If
            End Set
        End Property

        Public Sub SetContextMenu(ByVal control As Control, ByVal menu As UIContextMenu)
            control.ContextMenuStrip = menu.Menu
        End Sub

        ' Elemento di barra o di menu per il comando c: testo, immagine e stato vengono dal comando
        ' del manager con la stessa Key quando c non li ha; i comandi figli diventano un sotto-menu.
        Friend Function CreaElemento(ByVal c As UICommand, ByVal clic As Action(Of UICommand), ByVal menu As Boolean) As ToolStripItem
            Dim m As UICommand = If(mComandi(c.Key), c)
            c.Principale = m
            If c.CommandType = CommandType.Separator OrElse m.CommandType = CommandType.Separator Then Return New ToolStripSeparator()
            Dim figli As UICommandCollection = If(c.Commands.Elenco.Count > 0, c.Commands, m.Commands)
            Dim el As ToolStripItem
            If menu Then
                el = New ToolStripMenuItem()
            ElseIf figli.Elenco.Count > 0 Then
                el = New ToolStripDropDownButton()
            Else
                el = New ToolStripButton()
            End If
            el.Text = If(c.Text <> "", c.Text, m.Text)
            el.ToolTipText = If(c.ToolTipText <> "", c.ToolTipText, m.ToolTipText)
            Dim indice As Integer = If(c.ImageIndex >= 0, c.ImageIndex, m.ImageIndex)
            If indice >= 0 AndAlso ImageList IsNot Nothing AndAlso indice < ImageList.Images.Count Then el.Image = ImageList.Images(indice)
            Dim tasto As Shortcut = If(c.Shortcut <> Shortcut.None, c.Shortcut, m.Shortcut)
            If menu AndAlso tasto <> Shortcut.None Then
                CType(el, ToolStripMenuItem).ShortcutKeyDisplayString = New KeysConverter().ConvertToString(CType(tasto, Keys))
            End If
            For Each f As UICommand In figli.Elenco
                CType(el, ToolStripDropDownItem).DropDownItems.Add(CreaElemento(f, clic, True))
            Next
            If figli.Elenco.Count = 0 Then AddHandler el.Click, Sub() clic(c)
            el.Tag = c
            el.Enabled = c.Attivo
            el.Visible = c.Mostrato
            c.Elementi.Add(el)
            If m IsNot c Then m.Elementi.Add(el)
            Return el
        End Function

        ' Il comando con la Key data tra i comandi di una barra o di un menu e nei loro sotto-menu.
        Private Function Trova(ByVal lista As UICommandCollection, ByVal key As String) As UICommand
            For Each c As UICommand In lista.Elenco
                If c.Key = key Then Return c
                Dim m As UICommand = If(mComandi(c.Key), c)
                Dim r As UICommand = Trova(If(c.Commands.Elenco.Count > 0, c.Commands, m.Commands), key)
                If r IsNot Nothing Then Return r
            Next
            Return Nothing
        End Function

        ' Il tasto di un comando attivo dà CommandClick sulla prima barra (o menu) che mostra il comando.
        Private Sub TastoPremuto(ByVal sender As Object, ByVal e As KeyEventArgs)
            For Each m As UICommand In mComandi.Elenco
                If m.Shortcut = Shortcut.None OrElse CType(m.Shortcut, Keys) <> e.KeyData Then Continue For
                For Each b As UICommandBar In mBarre.Elenco
                    Dim c As UICommand = Trova(b.Commands, m.Key)
                    If c IsNot Nothing Then
                        If c.Attivo AndAlso c.Mostrato Then e.Handled = True : e.SuppressKeyPress = True : b.Clic(c)
                        Return
                    End If
                Next
                For Each cm As UIContextMenu In mMenu.Elenco
                    Dim c As UICommand = Trova(cm.Commands, m.Key)
                    If c IsNot Nothing Then
                        If c.Attivo AndAlso c.Mostrato Then e.Handled = True : e.SuppressKeyPress = True : cm.Clic(c)
                        Return
                    End If
                Next
            Next
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ' Fine dell'impostazione del form: si costruiscono le barre, i menu e le righe dei pannelli.
        Private Sub EndInit() Implements ISupportInitialize.EndInit
            For Each b As UICommandBar In mBarre.Elenco
                b.Costruisci(Me)
            Next
            For Each cm As UIContextMenu In mMenu.Elenco
                cm.Costruisci(Me)
            Next
            For Each r As UIRebar In {TopRebar, BottomRebar, LeftRebar, RightRebar}
                If r IsNot Nothing Then r.Disponi()
            Next
        End Sub
    End Class

End Namespace

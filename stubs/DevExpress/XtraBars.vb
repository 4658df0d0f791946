' Stand-in for the DevExpress XtraBars, XtraEditors and Utils types that VisFact calls: not the suite.
' It shows a bar manager's bars as plain Windows Forms menus, toolbars and status bars.
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    Public Enum BarItemVisibility
        Always
        Never
    End Enum

    Public Enum BarButtonStyle
        [Default]
        Check
        DropDown
    End Enum

    Public Enum BarCanDockStyle
        Top
        Bottom
    End Enum

    Public Enum BarDockStyle
        Top
        Bottom
    End Enum

    Public Enum BarItemLinkAlignment
        [Default]
        Left
        Right
    End Enum

    Public Enum BarLinkUserDefines
        Width
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BarItem
        Public Sub New(ByVal item As BarItem)
            Me.Item = item
        End Sub
    End Class

    ''' <summary>
    ''' A command of a bar. Every place a bar shows it (its links) follows its Caption, Enabled and
    ''' Visibility, and a click on any of them raises ItemClick.
    ''' </summary>
    Public Class BarItem
        Inherits Component
        Private _caption As String = ""
        Private _enabled As Boolean = True
        Private _visibility As BarItemVisibility = BarItemVisibility.Always
        Friend ReadOnly Links As New List(Of ToolStripItem)
        Public Event ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Public Property Id As Integer
        Public Property Name As String
        Public Property Hint As String
        Public Property ImageIndex As Integer
        Public Property Alignment As BarItemLinkAlignment
        Public Property Width As Integer

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(ByVal value As String)
                _caption = value
                Refresh()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(ByVal value As Boolean)
                _enabled = value
                Refresh()
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(ByVal value As BarItemVisibility)
                _visibility = value
                Refresh()
            End Set
        End Property

        Friend Sub Refresh()
            For Each link As ToolStripItem In Links
                link.Text = _caption
                link.Enabled = _enabled
                link.Visible = _visibility <> BarItemVisibility.Never
            Next
        End Sub

        Public Sub PerformClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
        Public Property ButtonStyle As BarButtonStyle
        Public Property ActAsDropDown As Boolean
        Public Property GroupIndex As Integer
    End Class

    Public Class BarStaticItem
        Inherits BarItem
        Public Property Border As XtraEditors.Controls.BorderStyles
        Public Property TextAlignment As StringAlignment
    End Class

    Public Class BarEditItem
        Inherits BarItem
        Public Property Edit As XtraEditors.Repository.RepositoryItem
        Public Property EditValue As Object
        Public Property EditHeight As Integer
    End Class

    Public Class BarSubItem
        Inherits BarItem
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
    End Class

    Public Class BarToolbarsListItem
        Inherits BarItem
        Public Property ShowToolbars As Boolean
    End Class

    Public Class BarDockControl
        Inherits Control
    End Class

    Public Class LinkPersistInfo
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property BeginGroup As Boolean

        Public Sub New(ByVal item As BarItem, Optional ByVal beginGroup As Boolean = False)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub

        Public Sub New(ByVal userDefine As BarLinkUserDefines, ByVal item As BarItem, ByVal caption As String, ByVal beginGroup As Boolean, ByVal visible As Boolean, ByVal mostRecentlyUsed As Boolean, ByVal width As Integer)
            Me.New(item, beginGroup)
        End Sub
    End Class

    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean
        Public Property DrawDragBorder As Boolean
        Public Property RotateWhenVertical As Boolean
        Public Property UseWholeRow As Boolean
    End Class

    Public Class Bar
        Inherits Component
        Public Property BarName As String
        Public Property CanDockStyle As BarCanDockStyle
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle
        Public Property Text As String
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
        Public ReadOnly Property OptionsBar As New BarOptions
    End Class

    ''' <summary>
    ''' Once initialised with its Form set, shows MainMenu as the form's menu bar, StatusBar as its
    ''' status bar and every other bar as a toolbar.
    ''' </summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize
        Public Property AllowCustomization As Boolean
        Public Property AllowMoveBarOnToolbar As Boolean
        Public Property Form As Control
        Public Property ImageStream As Utils.ImageCollectionStreamer
        Public Property MainMenu As Bar
        Public Property StatusBar As Bar
        Public Property MaxItemId As Integer
        Public ReadOnly Property Bars As New List(Of Bar)
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property RepositoryItems As New List(Of XtraEditors.Repository.RepositoryItem)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If Form Is Nothing Then Return
            ' A strip added later docks further out, so the menu bar goes last to stand on top.
            For Each b As Bar In Bars
                If b IsNot MainMenu AndAlso b IsNot StatusBar Then Form.Controls.Add(Fill(New ToolStrip(), b.LinksPersistInfo))
            Next
            If StatusBar IsNot Nothing Then Form.Controls.Add(Fill(New StatusStrip(), StatusBar.LinksPersistInfo))
            If MainMenu IsNot Nothing Then
                Dim menu As MenuStrip = Fill(New MenuStrip(), MainMenu.LinksPersistInfo)
                Form.Controls.Add(menu)
                If TypeOf Form Is Form Then DirectCast(Form, Form).MainMenuStrip = menu
            End If
        End Sub

        Private Function Fill(Of T As ToolStrip)(ByVal strip As T, ByVal links As List(Of LinkPersistInfo)) As T
            AddLinks(strip.Items, links, TypeOf strip Is MenuStrip)
            Return strip
        End Function

        Private Sub AddLinks(ByVal target As ToolStripItemCollection, ByVal links As List(Of LinkPersistInfo), ByVal asMenu As Boolean)
            For Each link As LinkPersistInfo In links
                Dim item As BarItem = link.Item
                Dim shown As ToolStripItem
                If link.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator())
                If TypeOf item Is BarSubItem Then
                    Dim subMenu As New ToolStripMenuItem()
                    AddLinks(subMenu.DropDownItems, DirectCast(item, BarSubItem).LinksPersistInfo, True)
                    shown = subMenu
                ElseIf asMenu Then
                    shown = New ToolStripMenuItem()
                ElseIf TypeOf item Is BarStaticItem Then
                    shown = New ToolStripLabel()
                Else
                    shown = New ToolStripButton()
                End If
                AddHandler shown.Click, Sub() item.PerformClick()
                item.Links.Add(shown)
                item.Refresh()
                target.Add(shown)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles
        [Default]
        NoBorder
    End Enum

    Public Enum ButtonPredefines
        Combo
    End Enum

    Public Class EditorButton
        Public Sub New(ByVal kind As ButtonPredefines)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
    End Class
End Namespace

Namespace DevExpress.Utils
    Public Class ImageCollectionStreamer
    End Class
End Namespace

' Stand-in for the Infragistics WinForms controls that the designers use (a commercial suite that
' no registry serves). Only the members the designers and forms call, built on Windows Forms:
' the group box and the tab control hold and show their controls; appearance settings are kept,
' and their back and fore colours are applied where they show.
Imports System.ComponentModel

Namespace Global.Infragistics.Win

    Public Enum GradientStyle
        None
        GlassTop20
    End Enum

    Public Enum BackHatchStyle
        None
    End Enum

    Public Enum UIElementBorderStyle
        None
    End Enum

    Public Structure DefaultableInteger
        Public ReadOnly Value As Integer
        Public Sub New(ByVal value As Integer)
            Me.Value = value
        End Sub
    End Structure

    Public Class FontData
        Public Property Name As String
        Public Property SizeInPoints As Single
        Public Property BoldAsString As String
        Public Property ItalicAsString As String
        Public Property UnderlineAsString As String
        Public Property StrikeoutAsString As String
    End Class

    ''' <summary>
    ''' Only BackColor and ForeColor reach a control, and only when the Appearance is assigned;
    ''' gradients, border colours, hatch, alignment and FontData are kept but not drawn, and later
    ''' changes to an assigned Appearance go unseen, unlike Infragistics, which repaints on
    ''' appearance changes.
    ''' </summary>
    Public Class Appearance
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        Public Property BorderColor2 As Color
        Public Property ForeColor As Color
        Public Property BackGradientStyle As GradientStyle
        Public Property BackHatchStyle As BackHatchStyle
        Public Property TextHAlignAsString As String
        Public ReadOnly Property FontData As New FontData

        ' Applies the colours that are set to a control that shows them.
        Friend Sub ApplyTo(ByVal target As Control)
            If Not BackColor.IsEmpty Then target.BackColor = BackColor
            If Not ForeColor.IsEmpty Then target.ForeColor = ForeColor
        End Sub
    End Class

    Namespace Misc

        Public Enum GroupBoxBorderStyle
            None
            RectangularSolid
            RectangularRaisedInset
            RoundedSolid
            Office2003Style
        End Enum

        Public Enum GroupBoxHeaderPosition
            OnBorder
            BottomBorder
            LeftOutsideBorder
        End Enum

        Public Class UltraGroupBox
            Inherits GroupBox
            Implements ISupportInitialize

            Private wo_Appearance As Appearance

            Public Property Appearance As Appearance
                Get
                    Return wo_Appearance
                End Get
                Set(ByVal value As Appearance)
                    wo_Appearance = value
                    If value IsNot Nothing Then value.ApplyTo(Me)
                End Set
            End Property

            ''' <summary>
            ''' These settings are kept but not drawn, so the box looks like a plain Windows Forms
            ''' GroupBox whatever they hold, unlike Infragistics, which draws them.
            ''' </summary>
            Public Property HeaderAppearance As Appearance
            Public Property BorderStyle As GroupBoxBorderStyle
            Public Property HeaderBorderStyle As UIElementBorderStyle
            Public Property HeaderPosition As GroupBoxHeaderPosition

            Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            End Sub

            Public Sub EndInit() Implements ISupportInitialize.EndInit
            End Sub
        End Class

    End Namespace

    Namespace FormattedLinkLabel

        Public Class UltraFormattedTextEditor
            Inherits Label

            Private wo_Appearance As Appearance

            ''' <summary>
            ''' Value is shown as plain text through CStr, so formatting markup that Infragistics
            ''' would render appears as written, and Nothing shows an empty label.
            ''' </summary>
            Public Property Value As Object
                Get
                    Return Text
                End Get
                Set(ByVal value As Object)
                    Text = CStr(value)
                End Set
            End Property

            Public Property [ReadOnly] As Boolean

            Public Property Appearance As Appearance
                Get
                    Return wo_Appearance
                End Get
                Set(ByVal value As Appearance)
                    wo_Appearance = value
                    If value IsNot Nothing Then value.ApplyTo(Me)
                End Set
            End Property
        End Class

    End Namespace

    Namespace UltraWinTabs

        Public Enum TabOrientation
            TopLeft
            LeftTop
        End Enum

        Public Enum TextOrientation
            Horizontal
        End Enum

    End Namespace

    Namespace UltraWinDock

        Public Class BeforeDockChangeEventArgs
            Inherits EventArgs
        End Class

    End Namespace

    Namespace UltraWinTabControl

        Public Enum ViewStyle
            [Default]
            Office2007
        End Enum

        Public Class UltraTabPageControl
            Inherits Panel
        End Class

        Public Class UltraTabSharedControlsPage
            Inherits Panel
        End Class

        Public Class SelectedTabChangedEventArgs
            Inherits EventArgs
        End Class

        Public Class UltraTab
            Public Property Text As String
            Public Property TabPage As UltraTabPageControl
            Public Property Appearance As Appearance
            Public Property ActiveAppearance As Appearance
            Public Property ClientAreaAppearance As Appearance

            Public Sub New()
            End Sub

            ''' <summary>
            ''' createTabPage is ignored, so TabPage stays Nothing until it is set, unlike
            ''' Infragistics, which makes a page when it is True.
            ''' </summary>
            Public Sub New(ByVal createTabPage As Boolean)
            End Sub
        End Class

        Public Class UltraTabsCollection
            Inherits Collections.ObjectModel.Collection(Of UltraTab)

            Private ReadOnly wo_Owner As UltraTabControl

            Friend Sub New(ByVal owner As UltraTabControl)
                wo_Owner = owner
            End Sub

            Public Sub AddRange(ByVal tabs() As UltraTab)
                For Each lo_Tab As UltraTab In tabs
                    Add(lo_Tab)
                Next
            End Sub

            Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As UltraTab)
                MyBase.InsertItem(index, item)
                wo_Owner.wp_AddHeader(item)
            End Sub
        End Class

        ''' <summary>
        ''' One header button a tab, down the left side (LeftTop) or along the top; the selected tab's
        ''' page fills the rest and the other pages are parked out of sight.
        ''' </summary>
        Public Class UltraTabControl
            Inherits Control
            Implements ISupportInitialize

            ''' <summary>
            ''' Every header gets this fixed size whatever its text, where Infragistics sizes tabs
            ''' to their captions.
            ''' </summary>
            Private Const HeaderWidth As Integer = 80
            Private Const HeaderHeight As Integer = 30
            Private ReadOnly wo_Headers As New Dictionary(Of UltraTab, Button)
            Private wo_SelectedTab As UltraTab
            Private wo_Appearance As Appearance
            Private wo_TabOrientation As UltraWinTabs.TabOrientation

            Public Event SelectedTabChanged(ByVal sender As Object, ByVal e As SelectedTabChangedEventArgs)

            Public Sub New()
                SetStyle(ControlStyles.SupportsTransparentBackColor, True)
                Tabs = New UltraTabsCollection(Me)
            End Sub

            Public ReadOnly Property Tabs As UltraTabsCollection
            Public Property SharedControlsPage As UltraTabSharedControlsPage
            ''' <summary>
            ''' These appearances and the spacing, view style and text orientation are kept but
            ''' never used by the layout or drawing.
            ''' </summary>
            Public Property ActiveTabAppearance As Appearance
            Public Property ClientAreaAppearance As Appearance
            Public Property HotTrackAppearance As Appearance
            Public Property HotTrackCloseButtonAppearance As Appearance
            Public Property SelectedTabAppearance As Appearance
            Public Property TabHeaderAreaAppearance As Appearance
            Public Property SpaceAfterTabs As DefaultableInteger
            Public Property SpaceBeforeTabs As DefaultableInteger
            Public Property TextOrientation As UltraWinTabs.TextOrientation
            Public Property ViewStyle As ViewStyle

            Public Property Appearance As Appearance
                Get
                    Return wo_Appearance
                End Get
                Set(ByVal value As Appearance)
                    wo_Appearance = value
                    If value IsNot Nothing Then value.ApplyTo(Me)
                End Set
            End Property

            Public Property TabOrientation As UltraWinTabs.TabOrientation
                Get
                    Return wo_TabOrientation
                End Get
                Set(ByVal value As UltraWinTabs.TabOrientation)
                    wo_TabOrientation = value
                    wp_Arrange()
                End Set
            End Property

            Public Property SelectedTab As UltraTab
                Get
                    Return wo_SelectedTab
                End Get
                Set(ByVal value As UltraTab)
                    If value Is wo_SelectedTab Then Exit Property
                    wo_SelectedTab = value
                    wp_Arrange()
                    RaiseEvent SelectedTabChanged(Me, New SelectedTabChangedEventArgs)
                End Set
            End Property

            Friend Sub wp_AddHeader(ByVal tab As UltraTab)
                Dim lo_Header As New Button
                ' The caption is copied once, so changing tab.Text later leaves the button
                ' unchanged, unlike Infragistics, which redraws the tab.
                lo_Header.Text = tab.Text
                lo_Header.FlatStyle = FlatStyle.Flat
                If tab.Appearance IsNot Nothing Then tab.Appearance.ApplyTo(lo_Header)
                AddHandler lo_Header.Click, Sub() SelectedTab = tab
                wo_Headers.Add(tab, lo_Header)
                Controls.Add(lo_Header)
                wp_Arrange()
            End Sub

            Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            End Sub

            Public Sub EndInit() Implements ISupportInitialize.EndInit
                If wo_SelectedTab Is Nothing AndAlso Tabs.Count > 0 Then SelectedTab = Tabs(0)
            End Sub

            Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
                MyBase.OnSizeChanged(e)
                wp_Arrange()
            End Sub

            Private Sub wp_Arrange()
                Dim lb_Left As Boolean = wo_TabOrientation = UltraWinTabs.TabOrientation.LeftTop
                Dim li_Index As Integer = 0
                For Each lo_Tab As UltraTab In Tabs
                    Dim lo_Header As Button = wo_Headers(lo_Tab)
                    If lb_Left Then
                        lo_Header.SetBounds(0, li_Index * HeaderHeight, HeaderWidth, HeaderHeight)
                    Else
                        lo_Header.SetBounds(li_Index * HeaderWidth, 0, HeaderWidth, HeaderHeight)
                    End If
                    li_Index += 1
                    If lo_Tab.TabPage Is Nothing Then Continue For
                    If lo_Tab Is wo_SelectedTab Then
                        If lb_Left Then
                            lo_Tab.TabPage.SetBounds(HeaderWidth + 1, 1, Width - HeaderWidth - 2, Height - 2)
                        Else
                            lo_Tab.TabPage.SetBounds(1, HeaderHeight + 1, Width - 2, Height - HeaderHeight - 2)
                        End If
                        If lo_Tab.ClientAreaAppearance IsNot Nothing Then lo_Tab.ClientAreaAppearance.ApplyTo(lo_Tab.TabPage)
                    Else
                        lo_Tab.TabPage.Location = New Point(-10000, -10000)
                    End If
                Next
            End Sub
        End Class

    End Namespace

End Namespace

' Coordinates a row of tab header buttons over a panel: it records which button is hovered, marks
' one button as selected, shows only that button's linked panel and passes the chosen name to an
' optional callback. Setup gives it the panel and buttons and links each button back to this
' manager, after which SetSelectedTab and RecentHoveredTab keep the shared hover and selection
' state. CurrentTab reports the last selection unless a one-shot override is pending.
Option Explicit On

Imports System.ComponentModel

Public Class TabHeaderManager
    Inherits Component
#Region "Initialisation & Configuration"

    Public Sub New(container As System.ComponentModel.IContainer)
        MyClass.New()

        'Required for the IComponent.Site implementation.
        container?.Add(Me)
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the IComponent designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub

#End Region

#Region "Properties"
    Public ReadOnly Property CurrentTab As String
        Get
            ' Reading this property consumes any override: an override of "Search" is returned
            ' once and cleared, so the next read returns the last name passed to SetSelectedTab.
            If customSelected = String.Empty Then
                Return currentSelected
            Else
                Dim returnString As String = customSelected
                customSelected = String.Empty
                Return returnString
            End If
        End Get
    End Property
    Public WriteOnly Property CurrentTabOverride As String
        Set
            customSelected = Value
        End Set
    End Property

    Public Property Parent As System.Windows.Forms.Panel
        Get
            Return parentPanel
        End Get
        Set
            parentPanel = Value
        End Set
    End Property

    Public Property Buttons As TabHeaderButton()
        Get
            Return childButtons
        End Get
        Set
            childButtons = Value
        End Set
    End Property
    Public WriteOnly Property ActionOnSelect As Action(Of String)
        Set
            continueAction = Value
        End Set
    End Property
#End Region

#Region "Class Variables"
    ''' <summary>
    ''' parentPanel starts as a placeholder control, so a handler added before a real panel is
    ''' assigned is attached to that placeholder.
    ''' </summary>
    Private childButtons As TabHeaderButton(), parentPanel As New System.Windows.Forms.Control
    Private continueAction As System.Action(Of String)
    Private recentButton As New TabHeaderButton, currentSelected As String, customSelected As String = String.Empty
#End Region

    Public Sub FullInitControl(newPanel As Control, newButtons As TabHeaderButton())
        parentPanel = newPanel
        childButtons = newButtons
        For Each childButton As TabHeaderButton In newButtons
            childButton.Manager = Me
        Next
        ' Each call adds another MouseEnter handler and none is removed, so repeated setup, or
        ' this followed by InitControl, raises Parent_MouseEnter more than once per entry.
        AddHandler parentPanel.MouseEnter, AddressOf Parent_MouseEnter
    End Sub

    Public Sub InitControl()
        AddHandler parentPanel.MouseEnter, AddressOf Parent_MouseEnter
    End Sub

#Region "Click Associated Codes"

    Public Sub Parent_MouseEnter()
        ' Making a new, unattached button the recent one turns off the hover of whichever real
        ' button was last marked.
        RecentHoveredTab(New TabHeaderButton)
    End Sub

    Public Sub RecentHoveredTab(newButton As TabHeaderButton)
        If recentButton <> newButton Then
            recentButton.Hovered = False
            recentButton = newButton
            newButton.Hovered = True
        End If
    End Sub

    Public Sub SetSelectedTab(buttonName As String)
        currentSelected = buttonName
        For Each childButton As TabHeaderButton In childButtons
            ' Only an exact name match is selected, and a name that matches no button hides every
            ' linked panel. childButtons must already be set, or the loop throws on Nothing.
            childButton.Selected = buttonName = childButton.Name
            childButton.LinkedPanel.Visible = childButton.Selected
        Next
        ' Runs after all panels are updated, and only when a callback has been set.
        continueAction?.Invoke(buttonName)
    End Sub

#End Region
End Class

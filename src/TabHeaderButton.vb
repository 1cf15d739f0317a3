''' <summary>
''' A tab header control: a click on it or any child asks its Manager to select a tab by this
''' control's Name, and entering it reports it to the Manager as hovered. The Selected and Hovered
''' setters recolour the labels, and only Selected shows the indicator panel. Load sets thisButton
''' and clears isEmptyButton, so until Load runs hover recolouring is skipped and thisButton is
''' Nothing.
''' </summary>
Public Class TabHeaderButton

    'Properties
    Private _isSelected As Boolean = False
    Private _isHovered As Boolean = False
    Private _linkedPanel As Panel
    Private _groupManager As TabHeaderManager

    ''' <summary>
    ''' Assigned only in Load, so a MouseEnter before Load passes Nothing to the Manager.
    ''' </summary>
    Public thisButton As TabHeaderButton
    ''' <summary>
    ''' Stays True until Load, and while True the Hovered setter changes no colours.
    ''' </summary>
    Public isEmptyButton As Boolean = True

    Public Property Selected As Boolean
        Set(value As Boolean)
            _isSelected = value
            LblIcon.ForeColor = ForeColourValue(value)
            LblText.ForeColor = ForeColourValue(value)
            PnlIndicator.Visible = value
        End Set
        Get
            Return _isSelected
        End Get
    End Property

    Public Property Hovered As Boolean
        Set(value As Boolean)
            _isHovered = value

            ' A selected tab keeps its black text, so moving the mouse away does not grey it.
            If Not Selected Then
                If Not isEmptyButton Then
                    LblIcon.ForeColor = ForeColourValue(value)
                    LblText.ForeColor = ForeColourValue(value)
                End If
            End If
        End Set
        Get
            Return _isHovered
        End Get
    End Property

    Public Property DisplayText As String
        Set(value As String)
            LblText.Text = value
            LblText.Tag = value
        End Set
        Get
            Return LblText.Text
        End Get
    End Property

    Public Property DisplayTextIcon As String
        Set(value As String)
            LblIcon.Text = value
            LblIcon.Tag = value
        End Set
        Get
            Return LblIcon.Text
        End Get
    End Property

    Public Property LinkedPanel As Panel
        Set(value As Panel)
            _linkedPanel = value
        End Set
        Get
            Return _linkedPanel
        End Get
    End Property

    Public Property Manager As TabHeaderManager
        Set(value As TabHeaderManager)
            _groupManager = value
        End Set
        Get
            Return _groupManager
        End Get
    End Property

    ''' <summary>
    ''' Two distinct controls with the same Name compare equal, and a Nothing operand throws
    ''' NullReferenceException when Name is read.
    ''' </summary>
    Public Shared Operator =(controlA As TabHeaderButton, controlB As TabHeaderButton)
        Return controlA.Name = controlB.Name
    End Operator

    Public Shared Operator <>(controlA As TabHeaderButton, controlB As TabHeaderButton)
        Return controlA.Name <> controlB.Name
    End Operator

    ''' <summary>
    ''' Manager must be assigned before any click, or this line throws.
    ''' </summary>
    Private Sub TabHeaderButton_Click(sender As Object, e As EventArgs) Handles Me.Click, PnlIndicator.Click, LblText.Click, LblIcon.Click
        Manager.SetSelectedTab(Me.Name)
    End Sub

    Private Sub TabHeaderButton_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter, PnlIndicator.MouseEnter, LblText.MouseEnter, LblIcon.MouseEnter
        Manager.RecentHoveredTab(thisButton)
    End Sub

    Private Sub TabHeaderButton_Load(sender As Object, e As EventArgs) Handles Me.Load
        LblIcon.TabStop = False
        LblText.TabStop = False
        PnlIndicator.TabStop = False

        thisButton = Me
        isEmptyButton = False
    End Sub

    ''' <summary>
    ''' For example, hovering an unselected tab passes True and gives Black, the same colour as a
    ''' selected tab.
    ''' </summary>
    Private Function ForeColourValue(isSelected As Boolean) As Color
        If isSelected Then
            Return Color.Black
        Else
            Return Color.Gray
        End If
    End Function

End Class

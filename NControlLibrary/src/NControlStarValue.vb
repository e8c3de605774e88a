Public Class NControlStarValue
    ''' <summary>
    ''' Starts at 3 to match the designer, where stars 1 to 3 begin on image 1 and stars 4 and 5 on
    ''' image 0. The constructor never calls RedrawStar, so the two must agree.
    ''' </summary>
    Dim ValueStar As Int16 = 3

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    '****************************************************************
    '*	Purpose					:	Star Value	
    '*	Parameter				:	
    '*	Return					:	
    '*	Create Date				:	
    '*	Last Update Date		:	
    '*	Comments				:	
    '*	Revision History		:	
    '*	
    '*
    '****************************************************************
    Public Property Value() As Int32
        Get
            Return ValueStar
        End Get
        Set(ByVal Value As Integer)
            ' There is no range check. A value of 0 or less shows every star on image 0, and 5 or
            ' more shows every star on image 1. The value is stored as Int16 and read back widened
            ' to Int32.
            ValueStar = Value
            RedrawStar()
        End Set
    End Property

    '****************************************************************
    '*	Purpose					:	Redraw Star
    '*	Parameter				:	
    '*	Return					:	
    '*	Create Date				:	
    '*	Last Update Date		:	
    '*	Comments				:	
    '*	Revision History		:	
    '*	
    '*
    '****************************************************************
    Private Sub RedrawStar()
        ' Star n shows image 1 exactly when the value is at least n. Example: value 3 puts stars 1
        ' to 3 on image 1 and stars 4 and 5 on image 0.
        If ValueStar > 0 Then
            lblValue1Star1.ImageIndex = 1
        Else
            lblValue1Star1.ImageIndex = 0
        End If

        If ValueStar > 1 Then
            lblValue1Star2.ImageIndex = 1
        Else
            lblValue1Star2.ImageIndex = 0
        End If

        If ValueStar > 2 Then
            lblValue1Star3.ImageIndex = 1
        Else
            lblValue1Star3.ImageIndex = 0
        End If

        If ValueStar > 3 Then
            lblValue1Star4.ImageIndex = 1
        Else
            lblValue1Star4.ImageIndex = 0
        End If

        If ValueStar > 4 Then
            lblValue1Star5.ImageIndex = 1
        Else
            lblValue1Star5.ImageIndex = 0
        End If

    End Sub

    '****************************************************************
    '*	Purpose					:	Label 1 Click
    '*	Parameter				:	
    '*	Return					:	
    '*	Create Date				:	
    '*	Last Update Date		:	
    '*	Comments				:	
    '*	Revision History		:	
    '*	
    '*
    '****************************************************************
    Private Sub lblValue1Star1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblValue1Star1.Click
        ' Clicking writes the field directly, with the same effect as the Value setter. Clicking a
        ' lit star keeps it lit, so clicks never take the value below 1.
        ValueStar = 1

        RedrawStar()
    End Sub

    '****************************************************************
    '*	Purpose					:	Label 2 Click
    '*	Parameter				:	
    '*	Return					:	
    '*	Create Date				:	
    '*	Last Update Date		:	
    '*	Comments				:	
    '*	Revision History		:	
    '*	
    '*
    '****************************************************************
    Private Sub lblValue1Star2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblValue1Star2.Click
        ValueStar = 2

        RedrawStar()
    End Sub

    '****************************************************************
    '*	Purpose					:	Label 3 Click
    '*	Parameter				:	
    '*	Return					:	
    '*	Create Date				:	
    '*	Last Update Date		:	
    '*	Comments				:	
    '*	Revision History		:	
    '*	
    '*
    '****************************************************************
    Private Sub lblValue1Star3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblValue1Star3.Click
        ValueStar = 3

        RedrawStar()
    End Sub

    '****************************************************************
    '*	Purpose					:	Label 4 Click
    '*	Parameter				:	
    '*	Return					:	
    '*	Create Date				:	
    '*	Last Update Date		:	
    '*	Comments				:	
    '*	Revision History		:	
    '*	
    '*
    '****************************************************************
    Private Sub lblValue1Star4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblValue1Star4.Click
        ValueStar = 4

        RedrawStar()
    End Sub

    '****************************************************************
    '*	Purpose					:	Label 5 Click
    '*	Parameter				:	
    '*	Return					:	
    '*	Create Date				:	
    '*	Last Update Date		:	
    '*	Comments				:	
    '*	Revision History		:	
    '*	
    '*
    '****************************************************************
    Private Sub lblValue1Star5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblValue1Star5.Click
        ValueStar = 5

        RedrawStar()
    End Sub

End Class

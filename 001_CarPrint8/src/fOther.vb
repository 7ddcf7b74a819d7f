''' <summary>
''' お客様以外の住所入力画面。郵便番号検索（f_PostNo、PubStrJobControl1 = "2"）が郵便番号と住所１を書き込む。
''' </summary>
Public Class fOther
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These boxes are Friend so the postal-code search can fill them from outside this form.
    ''' </summary>
    Friend WithEvents txtCustomerPostNo As New TextBox With {.Location = New Point(80, 12), .Width = 80}
    Friend WithEvents txtCustomerAdress1 As New TextBox With {.Location = New Point(80, 40), .Width = 300}

    ''' <summary>
    ''' The labels and boxes are placed by fixed coordinates in code, with the labels at x 10 and
    ''' the boxes at x 80.
    ''' </summary>
    Public Sub New()
        Me.Text = "住所"
        Me.ClientSize = New Size(400, 75)
        Me.Controls.Add(New Label With {.Text = "郵便番号", .Location = New Point(10, 15), .AutoSize = True})
        Me.Controls.Add(New Label With {.Text = "住所１", .Location = New Point(10, 43), .AutoSize = True})
        Me.Controls.Add(txtCustomerPostNo)
        Me.Controls.Add(txtCustomerAdress1)
    End Sub

End Class

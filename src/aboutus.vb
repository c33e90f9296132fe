''' <summary>
''' Window with no controls; the designer sets its fixed size and background picture.
''' </summary>
Public Class aboutus

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

  End Class

''' <summary>
''' This part adds no behaviour. All controls and layout are set in InitializeComponent.
''' </summary>
Friend Class frmPreview

End Class

''' <summary>
''' 画面情報(保存データ)
''' One DataTable per insured person in DdataSet; DtList holds the tables' names in tab order.
''' Written and read by SaveToBinaryFile / LoadFromBinaryFile through XmlSerializer.
''' </summary>
Public Class Tdataset
    Public DdataSet As DataSet = New DataSet
    Public DtList As ArrayList = New ArrayList
    Public SelectedTableIndex As Integer
End Class

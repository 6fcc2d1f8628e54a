''' <remarks>DoMethodを起動時に初期化する場合、この関数型で登録</remarks>
Public Delegate Sub DoMethodLoding()

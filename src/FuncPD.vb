''' <summary>
''' Helpers that act on a MicroStation application object passed into each call. They place text in
''' the active model, redraw open views, and get or create a named level in the active design file.
''' AddTextElement calls ViewRedraw after adding the element.
''' </summary>
Public Class FuncPD

#Region "テキストエレメントをアクティブモデルに追加する"
    Public Function AddTextElement([MSApp] As MicroStationDGN.Application, [placeText] As String, [X] As Double, [Y] As Double, [justification] As MicroStationDGN.MsdTextJustification) As MicroStationDGN.TextElement

        'インスタンス生成
        Dim MyTextElement As MicroStationDGN.TextElement

        '座標設定
        Dim placePoint As New MicroStationDGN.Point3d
        ' Only X and Y are set, so Z is left at its default.
        placePoint.X = X : placePoint.Y = Y

        'テキストエレメント生成
        MyTextElement = MSApp.CreateTextElement1(Nothing, placeText, placePoint, MSApp.Matrix3dIdentity)
        '文字の配置位置
        MyTextElement.TextStyle.Justification = justification
        'モデルにテキストエレメントを追加
        Call MSApp.ActiveModelReference.AddElement(MyTextElement)

        ' Redraws so the new text shows in every open view without a manual refresh.
        Call ViewRedraw(MSApp)

        AddTextElement = MyTextElement
    End Function

#End Region

#Region "ビューを再描画する"
    Public Sub ViewRedraw([MSApp] As MicroStationDGN.Application)

        Dim i As Integer

        ' The loop runs from 1 to Count, indexing the Views collection from 1; closed views are
        ' skipped.
        For i = 1 To MSApp.ActiveDesignFile.Views.Count

            If MSApp.ActiveDesignFile.Views.Item(i).IsOpen = True Then
                MSApp.ActiveDesignFile.Views.Item(i).Redraw()
            End If
        Next
    End Sub
#End Region

#Region "指定したレベルを作成する"
    Public Function CreateLevel([MSApp] As MicroStationDGN.Application, [levelName] As String) As MicroStationDGN.Level
        'レベルが存在するか確認
        Dim ExistLevel As MicroStationDGN.Level
        ExistLevel = MSApp.ActiveDesignFile.Levels.Find(levelName)
        ' Returning the level that Find matched means calling again with the same name adds no
        ' second level.
        If ExistLevel IsNot Nothing Then
            'すでに存在した場合はオブジェクトを返し、終了
            Return ExistLevel
        End If
        'レベルリストに新規レベルを追加
        CreateLevel = MSApp.ActiveDesignFile.AddNewLevel(levelName)

    End Function

#End Region

End Class

''' <summary>
''' Checks two lookups on Props with fixed inputs and expected outputs: GetTypeProperty, which maps
''' a property name to a type name, and GetArguments, which lists the argument descriptions for a
''' command. Names with a MyZnak prefix can map differently from the bare name, and names with no
''' mapping come back upper-cased.
''' </summary>
Public Class PropsTests
    <Theory>
    <InlineData("текст", "Текст")>
    <InlineData("Видимый", "ДаНет")>
    <InlineData("Иконка", "Рисунок")>
    <InlineData("Файл проигрывания", "Файл")>
    <InlineData("Цвет шрифта", "Цвет")>
    <InlineData("Дней триала осталось", "Число")>
    <InlineData("Положение рисунка", "Положение")>
    <InlineData("Всплывающее меню2", "Всплывающее меню")>
    <InlineData(MyZnak & "Тип ключа", "Тип ключа")>
    <InlineData("Выделенное положение текста", "Расположение текста")>
    <InlineData(MyZnak & "Время создания", "Текст")>
    <InlineData("Время создания", "ВРЕМЯ СОЗДАНИЯ")>
    <InlineData("abc", "ABC")>
    Sub GetTypePropertyByBranch(ByVal prop As String, ByVal expected As String)
        Assert.Equal(expected, Props.GetTypeProperty(prop))
    End Sub

    <Fact>
    Sub GetArgumentsOfCommands()
        Assert.Equal({"Порядковый номер строки", "неважно"}, Props.GetArguments("строка", Nothing))
        Assert.Equal({"Путь к файлу", "Кодировка файла", "неважно"}, Props.GetArguments(MyZnak & "Открыть файл", Nothing))
        Dim grid As New DataGridView
        grid.Columns.Add("a", "Имя")
        grid.Columns.Add("b", "Цена")
        ' Each description holds a column's header text and its index, taken from the grid passed
        ' in.
        Assert.Equal({"Содержимое для столбца ""Имя"" (0)", "Содержимое для столбца ""Цена"" (1)"},
                     Props.GetArguments("Добавить строку", New runObj() {New runObj(grid)}))
        ' A command with no known arguments gives Nothing, not an empty array.
        Assert.Null(Props.GetArguments("нет такой", Nothing))
    End Sub
End Class

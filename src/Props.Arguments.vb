' Maps a method name to the labels that describe that method's arguments, one label per argument,
' returned as a string array. GetArguments upper-cases the incoming name and tests it against a
' long chain of candidate names. Each candidate is a Russian phrase passed through trans, and many
' also carry a MyZnak prefix. The first branch that matches returns its array of labels, each
' label also passed through trans. For the two row-building table methods, the labels are built at
' call time from the column headers of the object reached through MyObj(0).obj. A name that
' matches no branch yields Nothing.
Partial Module Props

    'определяем аргументы метода по его имени
    Public Function GetArguments(ByVal meth As String, ByVal MyObj As Object) As String()
        ' The name is upper-cased once here, and every condition applies UCase to its candidate,
        ' so matching ignores letter case in the translated phrase. Branches are tested top to
        ' bottom and the first match returns.
        meth = UCase(meth)
        ' Candidate names are rebuilt on every call by calling trans on a fixed phrase, and here
        ' MyZnak is joined before upper-casing. Because the conditions use Or rather than OrElse,
        ' every trans call in a condition runs even after an earlier operand has matched. Saving
        ' to a file and appending text share one three-label signature: path, content to write,
        ' then encoding.
        If meth = UCase(MyZnak & trans("Сохранить в файле", False, False, False)) Or meth = UCase(MyZnak & trans("Добавить текст", False, False, False)) Then
            Dim args() As String = {trans("Путь к файлу", False, False, False), trans("Что сохранять", False, False, False), trans("Кодировка файла", False, False, False)}
            Return args
        ElseIf meth = UCase(MyZnak & trans("Открыть файл", False, False, False)) Then
            ' Opening a file takes a path and an encoding. The third entry is the literal неважно,
            ' which is stored as written and not passed through trans. The array therefore has
            ' three entries, of which only two are translated labels.
            Dim args() As String = {trans("Путь к файлу", False, False, False), trans("Кодировка файла", False, False, False), "неважно"}
            Return args
        ElseIf meth = UCase(MyZnak & trans("Сохранить рисунок", False, False, False)) Then
            ' Saving a picture takes the target path first and the picture second, the reverse of
            ' how the save-to-file labels order path and content.
            Dim args() As String = {trans("Путь к файлу", False, False, False), trans("Рисунок для сохранения", False, False, False)}
            Return args
        ElseIf meth = UCase(MyZnak & trans("Выполнить", False, False, False)) Then
            ' Running a command or file takes two labels in order: the Windows command or file
            ' name, then its arguments.
            Dim args() As String = {trans("Команда Windows или имя файла", False, False, False), trans("Аргументы", False, False, False)}
            Return args
        ElseIf meth = UCase(MyZnak & trans("Набрать текст", False, False, False)) Then
            ' Simulated typing takes a single label for the text to be typed.
            Dim args() As String = {trans("Симулировать набор следующего текста", False, False, False)}
            Return args
        ElseIf meth = UCase(MyZnak & trans("Вращать колесико", False, False, False)) Then
            ' Wheel rotation takes a single label for the amount of rotation.
            Dim args() As String = {trans("Размер вращения", False, False, False)}
            Return args
        ElseIf meth = UCase(MyZnak & trans("Поиск файлов", False, False, False)) Then
            ' File search takes the folder path and the search text, followed by the untranslated
            ' неважно entry.
            Dim args() As String = {trans("Путь к папке", False, False, False), trans("Что искать", False, False, False), "неважно"}
            Return args
        ElseIf meth = UCase(MyZnak & trans("Сделать скриншот", False, False, False)) Then
            ' The screenshot name matched here takes one translated label, for the
            ' active-window-only choice, plus the неважно literal.
            Dim args() As String = {trans("Только активное окно", False, False, False), "неважно"}
            Return args
        ElseIf meth = UCase(MyZnak & trans("Зашифровать", False, False, False)) Or meth = UCase(MyZnak & trans("Расшифровать", False, False, False)) Or meth = UCase(MyZnak & trans("Удалить", False, False, False)) Or meth = UCase(MyZnak & trans("Создать папку", False, False, False)) Or meth = UCase(trans("Открыть медиафайл", False, False, False)) Or meth = UCase(trans("Сохранить таблицу", False, False, False)) Or meth = UCase(trans("Открыть таблицу", False, False, False)) Or meth = UCase(trans("Сохранить документ", False, False, False)) Or meth = UCase(trans("Открыть документ", False, False, False)) Then
            Dim args() As String = {trans("Путь к файлу", False, False, False)}
            Return args
        ElseIf meth = UCase(MyZnak & trans("Копировать", False, False, False)) Or meth = UCase(MyZnak & trans("Переместить", False, False, False)) Then
            ' Copy and move take the existing path first and the new path second.
            Dim args() As String = {trans("Путь к файлу", False, False, False), trans("Новый путь к файлу", False, False, False)}
            Return args
        ElseIf meth = UCase(MyZnak & trans("Скрытый", False, False, False)) Or meth = UCase(MyZnak & trans("Только для чтения", False, False, False)) Or meth = UCase(MyZnak & trans("Архивный", False, False, False)) Or meth = UCase(MyZnak & trans("Папка", False, False, False)) Or meth = UCase(MyZnak & trans("Зашифрованный", False, False, False)) Or meth = UCase(MyZnak & trans("Не индексируется", False, False, False)) Or meth = UCase(MyZnak & trans("Системный", False, False, False)) Or meth = UCase(MyZnak & trans("Временный", False, False, False)) Then
            ' The eight attribute names (hidden, read-only, archive, folder, encrypted, not
            ' indexed, system, temporary) share two labels: the file or folder path and the
            ' attribute value.
            Dim args() As String = {trans("Путь к файлу или папке", False, False, False), trans("Значение атрибута", False, False, False)}
            Return args
        ElseIf meth = UCase(MyZnak & trans("Существует файл", False, False, False)) Or meth = UCase(MyZnak & trans("Существует папка", False, False, False)) Or meth = UCase(MyZnak & trans("Получить файлы", False, False, False)) Or meth = UCase(MyZnak & trans("Получить папки", False, False, False)) Or meth = UCase(MyZnak & trans("Определить корневую", False, False, False)) Or meth = UCase(MyZnak & trans("Определить родительскую", False, False, False)) Or meth = UCase(MyZnak & trans("Определить имя папки", False, False, False)) Or meth = UCase(MyZnak & trans("Определить имя файла", False, False, False)) Or meth = UCase(MyZnak & trans("Определить расширение", False, False, False)) Or meth = UCase(MyZnak & trans("Определить без расширения", False, False, False)) Or meth = UCase(MyZnak & trans("Определить размер файла", False, False, False)) Then
            ' The existence checks, file and folder listings, and path-part queries (root, parent,
            ' names, extension, size) share a path label plus the неважно literal.
            Dim args() As String = {trans("Путь к файлу или папке", False, False, False), "неважно"}
            Return args
        ElseIf meth = UCase(MyZnak & trans("Время создания", False, False, False)) Or meth = UCase(MyZnak & trans("Время доступа", False, False, False)) Or meth = UCase(MyZnak & trans("Время изменения", False, False, False)) Then
            ' The creation, access and modification time names take the path and a time label,
            ' with no trailing literal.
            Dim args() As String = {trans("Путь к файлу или папке", False, False, False), trans("Время", False, False, False)}
            Return args
        ElseIf meth = UCase(MyZnak & trans("Сделать скриншот", False, False, False)) Then
            Dim args() As String = {trans("Куда сохранить", False, False, False)}
            Return args
        ElseIf meth = UCase(MyZnak & trans("Удалить значение", False, False, False)) Or meth = UCase(MyZnak & trans("Удалить папку", False, False, False)) Or meth = UCase(MyZnak & trans("Создать подпапку", False, False, False)) Then
            ' Deleting a registry value or folder and creating a subfolder take only a registry
            ' path.
            Dim args() As String = {trans("Путь реестра", False, False, False)}
            Return args
        ElseIf meth = UCase(MyZnak & trans("Значение реестра", False, False, False)) Or meth = UCase(MyZnak & trans("Ключ существует", False, False, False)) Or meth = UCase(MyZnak & trans("Папка существует", False, False, False)) Or meth = UCase(MyZnak & trans("Тип ключа", False, False, False)) Then
            ' Reading a registry value, testing existence and reading the key type take a registry
            ' path plus the неважно literal.
            Dim args() As String = {trans("Путь реестра", False, False, False), "неважно"}
            Return args
        ElseIf meth = UCase(MyZnak & trans("Создать ключ", False, False, False)) Then
            ' Creating a key takes three labels in this order: registry path, key value, key type.
            Dim args() As String = {trans("Путь реестра", False, False, False), trans("Значение ключа", False, False, False), trans("Тип ключа", False, False, False)}
            Return args
        ElseIf meth = UCase(trans("Номер символа по координатам", False, False, False)) Or meth = UCase(trans("Значение по координатам", False, False, False)) Or meth = UCase(trans("Номер строки по координатам", False, False, False)) Or meth = UCase(trans("Номер столбца по координатам", False, False, False)) Then
            ' From here many candidates are matched without the MyZnak prefix. The coordinate
            ' queries take X and Y labels, each still passed through trans, followed by the
            ' неважно literal.
            Dim args() As String = {trans("X", False, False, False), trans("Y", False, False, False), "неважно"}
            Return args
        ElseIf meth = UCase(trans("Номер первого символа строки", False, False, False)) Or meth = UCase(trans("Строка", False, False, False)) Then
            ' The first-character-of-line and line queries take a line ordinal plus the literal.
            Dim args() As String = {trans("Порядковый номер строки", False, False, False), "неважно"}
            Return args
        ElseIf meth = UCase(trans("Номер строки по номеру символа", False, False, False)) Or meth = UCase(trans("Символ", False, False, False)) Or meth = UCase(trans("X по номеру символа", False, False, False)) Or meth = UCase(trans("Y по номеру символа", False, False, False)) Then
            ' The four queries keyed by character ordinal share one label for that ordinal,
            ' followed by the literal.
            Dim args() As String = {trans("Порядковый номер символа", False, False, False), "неважно"}
            Return args
        ElseIf meth = UCase(trans("Обновить страницу", False, False, False)) Then
            ' Both the page-refresh name and the database-type name just below return a single
            ' label equal to the translated method name itself.
            Dim args() As String = {trans("Обновить страницу", False, False, False)}
            Return args
        ElseIf meth = UCase(trans("Тип базы данных", False, False, False)) Then
            Dim args() As String = {trans("Тип базы данных", False, False, False)}
            Return args
        ElseIf meth = UCase(trans("Значение ячейки", False, False, False)) Or meth = UCase(trans("Ячейка выделена", False, False, False)) Or meth = UCase(trans("Ячейка только для чтения", False, False, False)) Then
            ' The cell queries take a comma-separated list of row numbers and a comma-separated
            ' list of column numbers, in that order, then the literal.
            Dim args() As String = {trans("Номера строк через запятую", False, False, False), trans("Номера столбцов через запятую", False, False, False), "неважно"}
            Return args
        ElseIf meth = UCase(trans("Строка только для чтения", False, False, False)) Then
            ' The read-only-row query takes only the row-number list plus the literal. The column
            ' read-only and width queries below take only the column-number list.
            Dim args() As String = {trans("Номера строк через запятую", False, False, False), "неважно"}
            Return args
        ElseIf meth = UCase(trans("Столбец только для чтения", False, False, False)) Or meth = UCase(trans("Ширина столбца", False, False, False)) Then
            Dim args() As String = {trans("Номера столбцов через запятую", False, False, False), "неважно"}
            Return args

        ElseIf meth = UCase(trans("Добавить строку", False, False, False)) Then
            ' MyObj is declared As Object, so MyObj(0).obj.columns is resolved by late binding at
            ' run time. If those members are absent, the call fails at run time instead of
            ' returning. A Nothing MyObj returns Nothing, the same result as an unknown name, so
            ' the return value alone does not tell the two cases apart.
            If MyObj Is Nothing Then Return Nothing
            ' The upper bound is count - 1, so the array holds exactly one label per column. With
            ' zero columns the bound is -1, which gives an empty array. The loop then does not
            ' run, and an empty array is returned, not Nothing.
            Dim args(MyObj(0).obj.columns.count - 1) As String
            For i As Integer = 0 To MyObj(0).obj.columns.count - 1
                ' Each label is the translated column prompt, a space, the header in double
                ' quotes, a space, then the zero-based index in parentheses. For example, with
                ' headers Name and Age the array has two entries, and the second ends with "Age"
                ' (1).
                args(i) = trans("Содержимое для столбца", False, False, False) & " """ & MyObj(0).obj.columns(i).HeaderText & """ (" & i & ")"
            Next
            Return args

        ElseIf meth = UCase(trans("Добавить копию строк", False, False, False)) Then
            ' Appending copies of rows takes the starting row and the number of rows to copy.
            Dim args() As String = {trans("Начальная строка копирования", False, False, False), trans("Количество строк для копирования", False, False, False)}
            Return args
        ElseIf meth = UCase(trans("Номер первой строки", False, False, False)) Or meth = UCase(trans("Номер последней строки", False, False, False)) Then
            ' The first-row and last-row queries take a selection-area label plus the literal.
            Dim args() As String = {trans("Область выборки", False, False, False), "неважно"}
            Return args
        ElseIf meth = UCase(trans("Номер следующей строки", False, False, False)) Or meth = UCase(trans("Номер предыдущей строки", False, False, False)) Then
            ' The next-row and previous-row queries take the starting row number and the selection
            ' area, then the literal.
            Dim args() As String = {trans("Номер начальной строки", False, False, False), trans("Область выборки", False, False, False), "неважно"}
            Return args

        ElseIf meth = UCase(trans("Вставить строку", False, False, False)) Then
            If MyObj Is Nothing Then Return Nothing
            ' The bound equals the column count, so the array has count + 1 slots. Slot 0 holds
            ' the insert-position label and slots 1 through count hold one label per column. With
            ' two columns the array has three entries; with zero columns it holds only the
            ' position label.
            Dim args(MyObj(0).obj.columns.count) As String
            args(0) = trans("Номер строки куда вставлять", False, False, False)
            For i As Integer = 0 To MyObj(0).obj.columns.count - 1
                ' Column labels are shifted by one to leave slot 0 for the position. Here the
                ' zero-based index follows the prompt directly with no space, then a space and the
                ' quoted header, and nothing comes after the header. For example, column 0 headed
                ' Name yields the prompt, 0, a space, then "Name" in quotes.
                args(i + 1) = trans("Содержимое для столбца", False, False, False) & i & " """ & MyObj(0).obj.columns(i).HeaderText & """"
            Next
            Return args
        ElseIf meth = UCase(trans("Вставить копию строк", False, False, False)) Then
            ' Inserting copies of rows takes three labels in order: target row, starting row to
            ' copy, number of rows.
            Dim args() As String = {trans("Номер строки куда вставлять", False, False, False), trans("Начальная строка копирования", False, False, False), trans("Количество строк для копирования", False, False, False)}
            Return args
        ElseIf meth = UCase(trans("Удалить строку", False, False, False)) Then
            ' Row deletion and the column deletion below both accept comma-separated number lists,
            ' matching the labels used by the cell queries.
            Dim args() As String = {trans("Номера строк через запятую", False, False, False)}
            Return args
        ElseIf meth = UCase(trans("Удалить столбец", False, False, False)) Then
            Dim args() As String = {trans("Номера столбцов через запятую", False, False, False)}
            Return args
        ElseIf meth = UCase(trans("Вставить столбец", False, False, False)) Then
            ' Inserting a column takes the target column number and the header text. Adding a
            ' column, below, takes only the header text.
            Dim args() As String = {trans("Номер столбца куда вставлять", False, False, False), trans("Текст заголовка столбца", False, False, False)}
            Return args
        ElseIf meth = UCase(trans("Добавить столбец", False, False, False)) Then
            Dim args() As String = {trans("Текст заголовка столбца", False, False, False)}
            Return args
        ElseIf meth = UCase(trans("Открыть Access", False, False, False)) Or meth = UCase(trans("Открыть Excel", False, False, False)) Then
            ' Opening Access or Excel data takes the file path and the table name.
            Dim args() As String = {trans("Путь к файлу", False, False, False), trans("Название таблицы", False, False, False)}
            Return args
        ElseIf meth = UCase(trans("SQL запрос выборки", False, False, False)) Then
            ' The select and modify SQL names share their first two labels, database type and file
            ' path, and differ only in the third, query label.
            Dim args() As String = {trans("Тип базы данных", False, False, False), trans("Путь к файлу", False, False, False), trans("SQL запрос выборки из базы данных", False, False, False)}
            Return args
        ElseIf meth = UCase(trans("SQL запрос изменения", False, False, False)) Then
            Dim args() As String = {trans("Тип базы данных", False, False, False), trans("Путь к файлу", False, False, False), trans("SQL запрос изменения базы данных", False, False, False)}
            Return args
        ElseIf meth = UCase(trans("Сортировать", False, False, False)) Then
            ' Sorting takes the column number and an ascending-order flag.
            Dim args() As String = {trans("Номер столбца", False, False, False), trans("Сортировать по возрастанию", False, False, False)}
            Return args

        ElseIf meth = UCase(trans("Запись по номеру", False, False, False)) Then
            ' The list methods below work on records. Lookup by number and lookup of a record's
            ' number each take one label plus the literal, while add, remove, insert and
            ' remove-by-number omit it.
            Dim args() As String = {trans("Номер записи в списке", False, False, False), "неважно"}
            Return args
        ElseIf meth = UCase(trans("Найти номер записи", False, False, False)) Then
            Dim args() As String = {trans("Запись из списка", False, False, False), "неважно"}
            Return args
        ElseIf meth = UCase(trans("Добавить запись", False, False, False)) Or meth = UCase(trans("Удалить запись", False, False, False)) Then
            Dim args() As String = {trans("Текст записи", False, False, False)}
            Return args
        ElseIf meth = UCase(trans("Вставить запись", False, False, False)) Then
            Dim args() As String = {trans("Место для записи в списке", False, False, False), trans("Текст записи", False, False, False)}
            Return args
        ElseIf meth = UCase(trans("Удалить запись по номеру", False, False, False)) Then
            Dim args() As String = {trans("Номер записи в списке", False, False, False)}
            Return args
        ElseIf meth = (MyZnak & UCase(trans("Символ по номеру", False, False, False))) Then
            Dim args() As String = {trans("Исходный текст", False, False, False), trans("Порядковый номер символа в тексте", False, False, False), "неважно"}
            Return args
        ElseIf meth = (MyZnak & UCase(trans("Сравнить тексты", False, False, False))) Then
            Dim args() As String = {trans("Исходный текст", False, False, False), trans("Текст с которым сравнивать", False, False, False), "неважно"}
            Return args
        ElseIf meth = (MyZnak & UCase(trans("Поиск в тексте", False, False, False))) _
        Or meth = (MyZnak & UCase(trans("Поиск с учетом регистра", False, False, False))) _
        Or meth = (MyZnak & UCase(trans("Поиск в тексте с конца", False, False, False))) _
        Or meth = (MyZnak & UCase(trans("Поиск без кавычек", False, False, False))) _
        Then

            ' The four search variants share four entries: source text, what to find, starting
            ' character number, then the литерал неважно.
            Dim args() As String = {trans("Исходный текст", False, False, False), trans("Что искать в тексте", False, False, False), trans("Номер символа откуда начинать поиск", False, False, False), "неважно"}
            Return args
        ElseIf meth = (MyZnak & UCase(trans("Поиск с регулярными выражениями", False, False, False))) Then
            ' The regular-expression search takes the source text and the pattern, with no start
            ' position.
            Dim args() As String = {trans("Исходный текст", False, False, False), trans("Шаблон регулярного выражения", False, False, False), "неважно"}
            Return args
        ElseIf meth = (MyZnak & UCase(trans("Количество символов", False, False, False))) _
        Or meth = (MyZnak & UCase(trans("Кавычки убрать", False, False, False))) _
        Or meth = (MyZnak & UCase(trans("Кавычками обособить", False, False, False))) _
        Or meth = (MyZnak & UCase(trans("Количество строк", False, False, False))) _
        Or meth = (MyZnak & UCase(trans("Сделать буквы прописными", False, False, False))) _
        Or meth = (MyZnak & UCase(trans("Сделать буквы заглавными", False, False, False))) _
        Or meth = (MyZnak & UCase(trans("Убрать пробелы", False, False, False))) _
        Or meth = (MyZnak & UCase(trans("Убрать пробелы в начале", False, False, False))) _
        Or meth = (MyZnak & UCase(trans("Убрать пробелы в конце", False, False, False))) _
        Or meth = (MyZnak & UCase(trans("Текст есть число", False, False, False))) _
        Or meth = (MyZnak & UCase(trans("Текст есть цыфры", False, False, False))) _
            Then
            ' These eleven single-input text operations (length, quote removal or wrapping, line
            ' count, case changes, trimming, numeric and digit tests) share the source-text label
            ' plus the literal.
            Dim args() As String = {trans("Исходный текст", False, False, False), "неважно"}
            Return args
        ElseIf meth = (MyZnak & UCase(trans("Разбить на части", False, False, False))) _
        Or meth = (MyZnak & UCase(trans("Разбить на части без кавычек", False, False, False))) _
            Then
            ' Both split variants take the text, the separator character and the number of the
            ' wanted part.
            Dim args() As String = {trans("Исходный текст", False, False, False), trans("Символ разделения частей", False, False, False), trans("Номер нужной части", False, False, False), "неважно"}
            Return args
        ElseIf meth = (MyZnak & UCase(trans("Взять кусок текста", False, False, False))) _
        Or meth = (MyZnak & UCase(trans("Удалить кусок текста", False, False, False))) _
            Then
            ' Taking and removing a piece of text take the source, the starting character number
            ' and the piece length.
            Dim args() As String = {trans("Исходный текст", False, False, False), trans("Номер символа начала куска", False, False, False), trans("Длинна куска", False, False, False), "неважно"}
            Return args
        ElseIf meth = (MyZnak & UCase(trans("Количество частей текста", False, False, False))) _
        Or meth = (MyZnak & UCase(trans("Количество частей без кавычек", False, False, False))) _
            Then
            Dim args() As String = {trans("Исходный текст", False, False, False), trans("Символ разделения частей", False, False, False), "неважно"}
            ' The contains, not-contains and consists-of checks below all take the source text
            ' first and differ only in the wording of the second label.
            Return args
        ElseIf meth = (MyZnak & UCase(trans("Текст содержит", False, False, False))) Then
            Dim args() As String = {trans("Исходный текст", False, False, False), trans("Подряд символы которые должен содержать текст", False, False, False), "неважно"}
            Return args
        ElseIf meth = (MyZnak & UCase(trans("Текст не содержит", False, False, False))) Then
            Dim args() As String = {trans("Исходный текст", False, False, False), trans("Подряд символы которые не должен содержать текст", False, False, False), "неважно"}
            Return args
        ElseIf meth = (MyZnak & UCase(trans("Текст состоит из", False, False, False))) Then
            Dim args() As String = {trans("Исходный текст", False, False, False), trans("Подряд символы из которых должен состоять текст", False, False, False), "неважно"}
            Return args
        ElseIf meth = (MyZnak & UCase(trans("Строка по номеру", False, False, False))) Then
            Dim args() As String = {trans("Исходный текст", False, False, False), trans("Порядковый номер строки в тексте", False, False, False), "неважно"}
            Return args
        ElseIf meth = (MyZnak & UCase(trans("Вставить символы в текст", False, False, False))) Then
            ' Inserting characters takes the source text, the insertion position, then the text to
            ' insert.
            Dim args() As String = {trans("Исходный текст", False, False, False), trans("Номер символа куда вставлять", False, False, False), trans("Текст который надо вставить", False, False, False), "неважно"}
            Return args
        ElseIf meth = (MyZnak & UCase(trans("Заменить", False, False, False))) Or meth = (MyZnak & UCase(trans("Заменить все", False, False, False))) Then
            ' Replace and replace-all take the source, the text to find, then its replacement.
            Dim args() As String = {trans("Исходный текст", False, False, False), trans("Что заменять", False, False, False), trans("На что заменять", False, False, False), "неважно"}
            Return args

        ElseIf meth = (MyZnak & UCase(trans("Запустить сообщение", False, False, False))) Then
            ' The message call takes four labels with no trailing literal: text, buttons, type,
            ' title.
            Dim args() As String = {trans("Текст сообщения", False, False, False), trans("Кнопки сообщения", False, False, False), trans("Тип сообщения", False, False, False), trans("Заголовок", False, False, False)}
            Return args

        ElseIf meth = (MyZnak & UCase(trans("День месяца", False, False, False))) Or meth = (MyZnak & UCase(trans("День года", False, False, False))) Or meth = (MyZnak & UCase(trans("День в неделе", False, False, False))) Or meth = (MyZnak & UCase(trans("Час", False, False, False))) Or meth = (MyZnak & UCase(trans("Минута", False, False, False))) Or meth = (MyZnak & UCase(trans("Секунда", False, False, False))) Or meth = (MyZnak & UCase(trans("Квартал", False, False, False))) Or meth = (MyZnak & UCase(trans("Неделя в году", False, False, False))) Or meth = (MyZnak & UCase(trans("Год", False, False, False))) Or meth = (MyZnak & UCase(trans("Месяц", False, False, False))) Or meth = (MyZnak & UCase(trans("Секунд всего в дате", False, False, False))) Or meth = (MyZnak & UCase(trans("День недели", False, False, False))) Or meth = (MyZnak & UCase(trans("Название месяца", False, False, False))) Or meth = (MyZnak & UCase(trans("Время", False, False, False))) Then
            ' The fourteen date-part extractors share one label for the source date plus the
            ' literal.
            Dim args() As String = {trans("Дата из которой брать", False, False, False), "неважно"}
            Return args
        ElseIf meth = (MyZnak & UCase(trans("Прибавить дни", False, False, False))) Or meth = (MyZnak & UCase(trans("Прибавить часы", False, False, False))) Or meth = (MyZnak & UCase(trans("Прибавить минуты", False, False, False))) Or meth = (MyZnak & UCase(trans("Прибавить секунды", False, False, False))) Or meth = (MyZnak & UCase(trans("Прибавить кварталы", False, False, False))) Or meth = (MyZnak & UCase(trans("Прибавить недели", False, False, False))) Or meth = (MyZnak & UCase(trans("Прибавить годы", False, False, False))) Or meth = (MyZnak & UCase(trans("Прибавить месяцы", False, False, False))) Then
            ' The eight add-unit methods take the base date and the amount to add.
            Dim args() As String = {trans("Дата к которой прибавлять", False, False, False), trans("Сколько прибавить", False, False, False), "неважно"}
            Return args
        ElseIf meth = (MyZnak & UCase(trans("Разница в днях", False, False, False))) Or meth = (MyZnak & UCase(trans("Разница в часах", False, False, False))) Or meth = (MyZnak & UCase(trans("Разница в минутах", False, False, False))) Or meth = (MyZnak & UCase(trans("Разница в секундах", False, False, False))) Or meth = (MyZnak & UCase(trans("Разница в кварталах", False, False, False))) Or meth = (MyZnak & UCase(trans("Разница в неделях", False, False, False))) Or meth = (MyZnak & UCase(trans("Разница в годах", False, False, False))) Or meth = (MyZnak & UCase(trans("Разница в месяцах", False, False, False))) Then
            ' The eight difference methods take the date being subtracted first and the date it is
            ' subtracted from second.
            Dim args() As String = {trans("Дата1 которую вычитать", False, False, False), trans("Дата2 из которой вычитать", False, False, False), "неважно"}
            Return args
        ElseIf meth = (MyZnak & UCase(trans("Дней в месяце", False, False, False))) Then
            ' Days-in-month takes the year first, then the month.
            Dim args() As String = {trans("Год", False, False, False), trans("Месяц", False, False, False), "неважно"}
            Return args
        ElseIf meth = (MyZnak & UCase(trans("Дата в определенном формате", False, False, False))) Then
            ' The range 1 to 52 appears only inside the label text; nothing in this method checks
            ' a format number.
            Dim args() As String = {trans("Дата", False, False, False), trans("Номер формата вывода (от 1 до 52)", False, False, False), "неважно"}
            Return args
        ElseIf meth = (MyZnak & UCase(trans("Изменить время компьютера", False, False, False))) Then
            ' Changing the computer clock takes a single label for the new date and time.
            Dim args() As String = {trans("Новая дата и время", False, False, False)}
            Return args
        ElseIf meth = (MyZnak & UCase(trans("Выполнить код VBScript", False, False, False))) Then
            ' Each code-execution name here and below takes exactly one label for the code to run.
            Dim args() As String = {trans("Код VBScript", False, False, False)}
            Return args
        ElseIf meth = (MyZnak & UCase(trans("Выполнить код Алгоритма2", False, False, False))) Then
            Dim args() As String = {trans("Код Алгоритма 2", False, False, False)}
            Return args
        ElseIf meth = (MyZnak & UCase(trans("Выполнить код VBNet", False, False, False))) Then
            Dim args() As String = {trans("Код VBNet", False, False, False)}
            Return args
        ElseIf meth = (MyZnak & UCase(trans("Выполнить код CSharp", False, False, False))) Then
            Dim args() As String = {trans("Код CSharp", False, False, False)}
            Return args


        ElseIf meth = UCase(trans("Ключ активации выдать", False, False, False)) Then
            ' The activation-key names are matched without MyZnak. Their arrays end with an
            ' untranslated empty literal instead of неважно, so they still hold three entries.
            Dim args() As String = {trans("ID пользователя", False, False, False), trans("Показать в окне", False, False, False), ""}
            Return args
        ElseIf meth = UCase(trans("Ключ активации проверить", False, False, False)) Then
            Dim args() As String = {trans("Ключ активации", False, False, False), trans("Показать в окне", False, False, False), ""}
            Return args

        Else
            ' Unmatched names return Nothing rather than an empty array, so a caller must check
            ' for Nothing before reading Length or indexing.
            Return Nothing
        End If
    End Function

End Module

' Maps a property name to the label of its value category: text, yes/no, picture, file, colour,
' number, position, popup menu, key type or text alignment. The single function upper-cases the
' name and walks one If/ElseIf chain. Each branch compares the name against upper-cased results of
' trans for a fixed list of names. The result is the trans result for the category of the first
' branch that matches. A name that no branch lists comes back as the result in upper-case form.
Partial Module Props
    ''' <summary>
    ''' Matching ignores the caller's letter case because prop is reassigned to UCase(prop); since
    ''' it is ByVal, the caller's own variable keeps its original casing. Each candidate is built as
    ''' UCase(trans(name, False, False, False)), so whatever trans returns for a name matches in any
    ''' letter case. Prefixed candidates are MyZnak followed by the upper-cased translation; MyZnak
    ''' itself is not upper-cased, so such a candidate can equal the upper-cased prop only when
    ''' MyZnak has no lower-case letters. The same name with and without the prefix counts as two
    ''' separate keys.
    ''' </summary>
    Function GetTypeProperty(ByVal prop As String) As String
        'определяет тип свойства
        prop = UCase(prop)

        ' Text branch. Every comparison is whole-string equality, not a prefix test, so "Тип" and
        ' "Тип страницы" are independent keys. The conditions use Or rather than OrElse, so VB
        ' evaluates every comparison and calls trans for every listed name even after one has
        ' matched. A name that belongs to a later branch therefore incurs the trans calls of all
        ' branches above it, and an unknown name incurs all of them. Example: "тип" becomes "ТИП"
        ' and is compared with UCase(trans("Тип", ...)); if trans returns "Тип", they match and
        ' the Текст label is returned.
        If prop = UCase(trans("Текст", False, False, False)) Or prop = UCase(trans("Имя", False, False, False)) Or prop = UCase(trans("Вспомогательное поле", False, False, False)) _
            Or prop = MyZnak & UCase(trans("Время создания", False, False, False)) _
        Or prop = MyZnak & UCase(trans("Время доступа", False, False, False)) Or prop = MyZnak & UCase(trans("Время изменения", False, False, False)) _
        Or prop = UCase(trans("Длительность время", False, False, False)) Or prop = UCase(trans("Проигралось времени", False, False, False)) _
        Or prop = UCase(trans("Строка", False, False, False)) Or prop = UCase(trans("Символ", False, False, False)) Or prop = UCase(trans("Выделенный текст", False, False, False)) Or prop = UCase(trans("Символ пароля", False, False, False)) _
         Or prop = MyZnak & UCase(trans("Значение реестра", False, False, False)) Or prop = UCase(trans("Всплывающая подсказка", False, False, False)) Or prop = UCase(trans("Текст страницы", False, False, False)) Or prop = UCase(trans("Заголовок страницы", False, False, False)) _
         Or prop = UCase(trans("Тип страницы", False, False, False)) Or prop = UCase(trans("Куки", False, False, False)) Or prop = UCase(trans("Статусная строка", False, False, False)) Or prop = UCase(trans("Ссылка", False, False, False)) _
         Or prop = UCase(trans("Значение", False, False, False)) Or prop = UCase(trans("Столбцы", False, False, False)) Or prop = UCase(trans("Строки", False, False, False)) _
         Or prop = UCase(trans("Номера выделенных строк", False, False, False)) Or prop = UCase(trans("Номера выделенных столбцов", False, False, False)) _
         Or prop = UCase(trans("Значение ячейки", False, False, False)) Or prop = UCase(trans("Значение по координатам", False, False, False)) _
         Or prop = UCase(trans("Записи списка", False, False, False)) Or prop = UCase(trans("Выделенная запись", False, False, False)) Or prop = UCase(trans("Запись по номеру", False, False, False)) Or prop = UCase(trans("Ссылка надписи", False, False, False)) Or prop = UCase(trans("Номера отмеченых записей", False, False, False)) Or prop = UCase(trans("Отмеченные записи", False, False, False)) _
         Or prop = UCase(trans("RTF код документа", False, False, False)) Or prop = UCase(trans("Выделенный RTF", False, False, False)) Or prop = UCase(trans("Надпись в окне", False, False, False)) _
Or prop = UCase(trans("Выбранная папка", False, False, False)) Or prop = UCase(trans("Добавлять расширение файлу", False, False, False)) _
Or prop = UCase(trans("Имя файла", False, False, False)) Or prop = UCase(trans("Фильтр файлов", False, False, False)) _
            Or prop = UCase(trans("Начальная папка", False, False, False)) _
            Or prop = UCase(trans("Заголовок", False, False, False)) Or prop = UCase(trans("Текст на печать", False, False, False)) Or prop = UCase(trans("Родительское меню", False, False, False)) Or prop = UCase(trans("Родительский пункт", False, False, False)) Or prop = MyZnak & UCase(trans("Символ по номеру", False, False, False)) _
 Or prop = MyZnak & UCase(trans("Разбить на части", False, False, False)) Or prop = MyZnak & UCase(trans("Взять кусок текста", False, False, False)) Or prop = MyZnak & UCase(trans("Кавычки убрать", False, False, False)) Or prop = MyZnak & UCase(trans("Кавычками обособить", False, False, False)) Or prop = MyZnak & UCase(trans("Разбить на части без кавычек", False, False, False)) Or prop = MyZnak & UCase(trans("Строка по номеру", False, False, False)) Or prop = MyZnak & UCase(trans("Вставить символы в текст", False, False, False)) Or prop = MyZnak & UCase(trans("Удалить кусок текста", False, False, False)) Or prop = MyZnak & UCase(trans("Заменить", False, False, False)) Or prop = MyZnak & UCase(trans("Заменить все", False, False, False)) Or prop = MyZnak & UCase(trans("Сделать буквы прописными", False, False, False)) Or prop = MyZnak & UCase(trans("Сделать буквы заглавными", False, False, False)) Or prop = MyZnak & UCase(trans("Убрать пробелы", False, False, False)) _
 Or prop = MyZnak & UCase(trans("Убрать пробелы в начале", False, False, False)) _
 Or prop = MyZnak & UCase(trans("Убрать пробелы в конце", False, False, False)) _
 Or prop = UCase(trans("Тип", False, False, False)) _
 Or prop = UCase(trans("Выбранная дата", False, False, False)) _
 Or prop = UCase(trans("Формат даты по выбору", False, False, False)) _
  Or prop = MyZnak & UCase(trans("Время", False, False, False)) _
  Or prop = UCase(trans("Текст кнопки", False, False, False)) _
  Or prop = UCase(trans("Сообщение успешной активации", False, False, False)) _
  Or prop = UCase(trans("Сообщение неудачной активации", False, False, False)) _
  Or prop = UCase(trans("ID пользователя", False, False, False)) _
   Or prop = UCase(trans("ID программы", False, False, False)) _
     Or prop = UCase(trans("ID в реестре", False, False, False)) _
    Or prop = UCase(trans("Ключ шифрования", False, False, False)) _
 Or prop = UCase(trans("KeyEncryption", False, False, False)) _
   Or prop = UCase(trans("Примечание", False, False, False)) _
    Or prop = UCase(trans("Текст поля", False, False, False)) _
   Then
            ' The result is assigned through the function's name, and nothing runs after the If
            ' chain, so this value is final. It is trans("Текст", ...) exactly as trans returns
            ' it, not upper-cased like the comparison keys. A caller checking the result should
            ' compare it with the same trans call in the same casing, or upper-case both sides.
            ' "Текст" is also one of the property names listed in this branch, so passing it
            ' returns a label equal to its own name.
            GetTypeProperty = trans("Текст", False, False, False)
        ElseIf prop = UCase(trans("Главная форма", False, False, False)) Or prop = UCase(trans("Запретить закрытие", False, False, False)) Or prop = UCase(trans("АвтоТроеточие", False, False, False)) _
            Or prop = UCase(trans("Работает", False, False, False)) Or prop = UCase(trans("Видимый", False, False, False)) Or prop = UCase(trans("Шрифт жирный", False, False, False)) _
            Or prop = UCase(trans("Шрифт курсив", False, False, False)) Or prop = UCase(trans("Шрифт зачеркнутый", False, False, False)) Or prop = UCase(trans("Шрифт подчеркнутый", False, False, False)) _
            Or prop = UCase(trans("Прокрутка1", False, False, False)) Or prop = UCase(trans("Прокрутка", False, False, False)) Or prop = UCase(trans("Прокрутка2", False, False, False)) Or prop = UCase(trans("Фиксированный разделитель", False, False, False)) Or prop = UCase(trans("Панель1 скрыта", False, False, False)) Or prop = UCase(trans("Панель2 скрыта", False, False, False)) Or prop = UCase(trans("В фокусе", False, False, False)) Or prop = UCase(trans("ТабСтоп", False, False, False)) Or prop = UCase(trans("Скрывать выделение", False, False, False)) Or prop = UCase(trans("Многострочность", False, False, False)) Or prop = UCase(trans("Только для чтения", False, False, False)) Or prop = UCase(trans("Перенос по словам", False, False, False)) _
            Or prop = MyZnak & UCase(trans("Отменить перемещение", False, False, False)) Or prop = MyZnak & UCase(trans("Отменить в новом окне", False, False, False)) Or prop = MyZnak & UCase(trans("Отменить событие", False, False, False)) Or prop = MyZnak & UCase(trans("Отменить ввод", False, False, False)) Or prop = MyZnak & UCase(trans("Только для чтения", False, False, False)) Or prop = MyZnak & UCase(trans("Скрытый", False, False, False)) Or prop = MyZnak & UCase(trans("Архивный", False, False, False)) Or prop = MyZnak & UCase(trans("Папка", False, False, False)) Or prop = MyZnak & UCase(trans("Зашифрованный", False, False, False)) Or prop = MyZnak & UCase(trans("Не индексируется", False, False, False)) Or prop = MyZnak & UCase(trans("Системный", False, False, False)) Or prop = MyZnak & UCase(trans("Временный", False, False, False)) Or prop = MyZnak & UCase(trans("Существует файл", False, False, False)) Or prop = UCase(trans("Проигрывается", False, False, False)) Or prop = UCase(trans("Звук отключен", False, False, False)) Or prop = UCase(trans("Отмечено", False, False, False)) Or prop = MyZnak & UCase(trans("Нажат альт", False, False, False)) Or prop = MyZnak & UCase(trans("Нажат шифт", False, False, False)) Or prop = MyZnak & UCase(trans("Нажат контрол", False, False, False)) Or prop = MyZnak & UCase(trans("Нажата мыши левая", False, False, False)) Or prop = MyZnak & UCase(trans("Нажата мыши правая", False, False, False)) Or prop = UCase(trans("Вращается колесико", False, False, False)) Or prop = MyZnak & UCase(trans("Ключ существует", False, False, False)) _
 Or prop = UCase(trans("Папка существует", False, False, False)) _
 Or prop = UCase(trans("Расположен слева", False, False, False)) _
 Or prop = UCase(trans("Показывать подсказку", False, False, False)) _
  Or prop = UCase(trans("Отметка по клику", False, False, False)) _
 Or prop = UCase(trans("Рисунок растянут", False, False, False)) _
 Or prop = UCase(trans("Отображать горячие клавиши", False, False, False)) _
  Or prop = UCase(trans("Переходить по сссылкам", False, False, False)) _
 Or prop = UCase(trans("Разрешить перетаскивания", False, False, False)) _
 Or prop = UCase(trans("Назад возможно", False, False, False)) _
 Or prop = UCase(trans("Вперед возможно", False, False, False)) _
 Or prop = UCase(trans("Браузер занят", False, False, False)) _
 Or prop = UCase(trans("Браузер offline", False, False, False)) _
 Or prop = UCase(trans("Всплывающее меню браузера", False, False, False)) _
 Or prop = UCase(trans("Отображать ошибки сценариев", False, False, False)) _
 Or prop = UCase(trans("Полосы прокрутки активны", False, False, False)) _
 Or prop = UCase(trans("Горячие клавиши работают", False, False, False)) _
 Or prop = UCase(trans("Оконные кнопки и меню", False, False, False)) _
 Or prop = UCase(trans("Показывать иконку", False, False, False)) _
 Or prop = UCase(trans("Отображать в панели задач", False, False, False)) _
 Or prop = UCase(trans("Поверх всех окон", False, False, False)) _
  Or prop = UCase(trans("Позволить добавлять строки", False, False, False)) Or prop = UCase(trans("Позволить удалять строки", False, False, False)) _
  Or prop = UCase(trans("Позволить переставлять столбцы", False, False, False)) Or prop = UCase(trans("Позволить растягивать столбцы", False, False, False)) Or prop = UCase(trans("Позволить растягивать строки", False, False, False)) _
  Or prop = UCase(trans("Отображать заголовки столбцов", False, False, False)) _
  Or prop = UCase(trans("Выбор нескольких ячеек", False, False, False)) _
  Or prop = UCase(trans("Только для чтения таблица", False, False, False)) _
  Or prop = UCase(trans("Ячейка выделена", False, False, False)) _
  Or prop = UCase(trans("Строка только для чтения", False, False, False)) _
  Or prop = UCase(trans("Столбец только для чтения", False, False, False)) _
  Or prop = UCase(trans("Ячейка только для чтения", False, False, False)) _
 Or prop = UCase(trans("Сортировать по возрастанию", False, False, False)) _
 Or prop = UCase(trans("Список упрощенный", False, False, False)) _
  Or prop = UCase(trans("Сортирован список", False, False, False)) _
  Or prop = UCase(trans("Список раскрыт", False, False, False)) _
  Or prop = UCase(trans("Позволить выбирать записи", False, False, False)) _
 Or prop = UCase(trans("Горизонтальная прокрутка", False, False, False)) _
 Or prop = UCase(trans("Многоколонность", False, False, False)) _
 Or prop = UCase(trans("Ссылка посещена", False, False, False)) _
  Or prop = UCase(trans("Ссылка рабочая", False, False, False)) _
  Or prop = UCase(trans("Переходить в интернет по ссылке", False, False, False)) _
  Or prop = UCase(trans("Подсвечивать ссылки", False, False, False)) _
   Or prop = UCase(trans("Позволить перенос выделенного", False, False, False)) _
    Or prop = UCase(trans("Выделенный имеет маркер", False, False, False)) _
   Or prop = UCase(trans("Выделенный шрифт жирный", False, False, False)) _
 Or prop = UCase(trans("Выделенный шрифт курсив", False, False, False)) _
 Or prop = UCase(trans("Выделенный шрифт подчеркнутый", False, False, False)) _
 Or prop = UCase(trans("Выделенный шрифт зачеркнутый", False, False, False)) _
  Or prop = UCase(trans("Выделенный текст заблокирован", False, False, False)) _
 Or prop = UCase(trans("Была нажата отмена", False, False, False)) _
 Or prop = UCase(trans("Позволить выбирать цвет", False, False, False)) _
 Or prop = UCase(trans("Позволить выбирать подчеркивания", False, False, False)) _
 Or prop = UCase(trans("Проверять наличие файла", False, False, False)) _
 Or prop = UCase(trans("Проверять наличие папки", False, False, False)) _
 Or prop = UCase(trans("Выбор нескольких файлов", False, False, False)) _
 Or prop = UCase(trans("Таблица в центре", False, False, False)) _
 Or prop = UCase(trans("Отображать специальный столбец", False, False, False)) _
  Or prop = UCase(trans("Кнопки вверх вниз", False, False, False)) _
  Or prop = MyZnak & UCase(trans("Сравнить тексты", False, False, False)) _
   Or prop = MyZnak & UCase(trans("Текст содержит", False, False, False)) _
   Or prop = MyZnak & UCase(trans("Текст не содержит", False, False, False)) _
   Or prop = MyZnak & UCase(trans("Была нажата Отмена", False, False, False)) Or prop = MyZnak & UCase(trans("Была нажата Ок", False, False, False)) Or prop = MyZnak & UCase(trans("Была нажата Повторить", False, False, False)) Or prop = MyZnak & UCase(trans("Была нажата Да", False, False, False)) Or prop = MyZnak & UCase(trans("Была нажата Нет", False, False, False)) Or prop = MyZnak & UCase(trans("Была нажата Прервать", False, False, False)) Or prop = MyZnak & UCase(trans("Была нажата Пропустить", False, False, False)) Or prop = MyZnak & UCase(trans("Была нажата Справка", False, False, False)) _
   Or prop = MyZnak & UCase(trans("Текст состоит из", False, False, False)) Or prop = MyZnak & UCase(trans("Текст есть число", False, False, False)) Or prop = MyZnak & UCase(trans("Текст есть цыфры", False, False, False)) Or prop = UCase(trans("Активирована", False, False, False)) _
   Or prop = UCase(trans("Показать в окне", False, False, False)) _
   Or prop = UCase(trans("Триальный период запущен", False, False, False)) _
   Then
            ' Yes/no branch. Some names appear here both plain and with the MyZnak prefix, such as
            ' "Только для чтения". Both forms land in this same branch, so for them the prefix
            ' changes which key matches but not the category. "Была нажата отмена" (plain) and
            ' "Была нажата Отмена" (prefixed) differ in letter case as well as the prefix. After
            ' UCase only the prefix tells them apart, because case differences never separate two
            ' keys here. A name reaching this branch has already caused every trans call of the
            ' text list, since that condition is evaluated in full first.
            GetTypeProperty = trans("ДаНет", False, False, False)
        ElseIf prop = UCase(trans("Фоновой рисунок", False, False, False)) Or prop = UCase(trans("Фоновой рисунок1", False, False, False)) Or prop = UCase(trans("Фоновой рисунок2", False, False, False)) _
        Or prop = UCase(trans("Рисунок", False, False, False)) _
        Or prop = MyZnak & UCase(trans("Рисунок рабочего стола", False, False, False)) _
         Or prop = MyZnak & UCase(trans("Рисунок буфера обмена", False, False, False)) Or prop = UCase(trans("Иконка", False, False, False)) Or prop = UCase(trans("Рисунок на печать", False, False, False)) Then
            ' Picture branch, covering background pictures, the icon, the print picture, and the
            ' prefixed desktop and clipboard pictures. The label "Рисунок" is also one of this
            ' branch's own property names. So for that input the property name and the returned
            ' category label are the same trans result, differing at most in casing.
            GetTypeProperty = trans("Рисунок", False, False, False)
        ElseIf prop = UCase(trans("Файл проигрывания", False, False, False)) Or prop = MyZnak & UCase(trans("Заставка", False, False, False)) Then
            ' Only two names map to the file label: the playback-file property and the prefixed
            ' "Заставка". Passing "Заставка" without MyZnak matches no branch and falls through to
            ' the final assignment, which returns "ЗАСТАВКА" in upper case.
            GetTypeProperty = trans("Файл", False, False, False)
        ElseIf prop = UCase(trans("Цвет", False, False, False)) Or prop = UCase(trans("Цвет1", False, False, False)) Or prop = UCase(trans("Цвет2", False, False, False)) Or prop = UCase(trans("Цвет шрифта", False, False, False)) _
        Or prop = UCase(trans("Прозрачный цвет рисунка", False, False, False)) Or prop = UCase(trans("Прозрачный цвет", False, False, False)) _
        Or prop = UCase(trans("Цвет сетки", False, False, False)) _
         Or prop = UCase(trans("Цвет фона ячеек", False, False, False)) _
          Or prop = UCase(trans("Цвет фона выделенных ячеек", False, False, False)) _
          Or prop = UCase(trans("Цвет шрифта ячеек", False, False, False)) _
          Or prop = UCase(trans("Цвет шрифта выделенных ячеек", False, False, False)) _
        Or prop = UCase(trans("Цвет активной ссылки", False, False, False)) Or prop = UCase(trans("Цвет нерабочей ссылки", False, False, False)) Or prop = UCase(trans("Цвет ссылки", False, False, False)) Or prop = UCase(trans("Цвет посещенной ссылки", False, False, False)) _
        Or prop = UCase(trans("Выделенный задний фон", False, False, False)) _
        Or prop = UCase(trans("Выделенный цвет текста", False, False, False)) _
          Or prop = UCase(trans("Выбранный цвет", False, False, False)) _
          Then
            ' Colour branch. The numbered variants "Цвет1" and "Цвет2" are keys distinct from
            ' "Цвет", because comparison is whole-string equality. For example, "Цвет3" is listed
            ' nowhere, so it matches nothing here or below and comes back from the fallback as
            ' "ЦВЕТ3" rather than the colour label. Cell, grid, link and selection colours all
            ' share this one label.
            GetTypeProperty = trans("Цвет", False, False, False)
        ElseIf prop = UCase(trans("X", False, False, False)) Or prop = UCase(trans("Y", False, False, False)) Or prop = UCase(trans("Номер", False, False, False)) Or prop = UCase(trans("Максимальная ширина", False, False, False)) Or prop = UCase(trans("Максимальная вышина", False, False, False)) Or prop = UCase(trans("Минимальная ширина", False, False, False)) Or prop = UCase(trans("Минимальная вышина", False, False, False)) Or prop = UCase(trans("Поле слева", False, False, False)) Or prop = UCase(trans("Поле сверху", False, False, False)) Or prop = UCase(trans("Поле справа", False, False, False)) Or prop = UCase(trans("Поле снизу", False, False, False)) Or prop = UCase(trans("Ширина разделителя", False, False, False)) Or prop = UCase(trans("Расстояние разделителя", False, False, False)) Or prop = UCase(trans("Инкремент разделителя", False, False, False)) Or prop = UCase(trans("Панель1 минимум", False, False, False)) Or prop = UCase(trans("Панель2 минимум", False, False, False)) Or prop = UCase(trans("Ширина", False, False, False)) Or prop = UCase(trans("Вышина", False, False, False)) Or prop = UCase(trans("ТабНомер", False, False, False)) Or prop = MyZnak & UCase(trans("Частота экрана", False, False, False)) Or prop = MyZnak & UCase(trans("Качество цветопередачи", False, False, False)) Or prop = UCase(trans("Громкость", False, False, False)) Or prop = UCase(trans("Баланс", False, False, False)) Or prop = UCase(trans("Скорость", False, False, False)) Or prop = UCase(trans("Длительность общая", False, False, False)) Or prop = UCase(trans("Позиция проигрывания", False, False, False)) Or prop = UCase(trans("Оригинальная вышина", False, False, False)) Or prop = UCase(trans("Оригинальная ширина", False, False, False)) _
        Or prop = UCase(trans("Максимальная длинна", False, False, False)) _
        Or prop = UCase(trans("Начало выделения", False, False, False)) Or prop = UCase(trans("Номер символа по координатам", False, False, False)) _
        Or prop = UCase(trans("Номер первого символа строки", False, False, False)) _
            Or prop = UCase(trans("Номер первого символа текущей строки", False, False, False)) Or prop = UCase(trans("Номер строки по номеру символа", False, False, False)) Or prop = UCase(trans("Длинна выделения", False, False, False)) Or prop = UCase(trans("X по номеру символа", False, False, False)) Or prop = UCase(trans("Y по номеру символа", False, False, False)) Or prop = UCase(trans("Количество строк", False, False, False)) Or prop = UCase(trans("Количество символов", False, False, False)) _
             Or prop = MyZnak & UCase(trans("Мышь X", False, False, False)) Or prop = MyZnak & UCase(trans("Мышь Y", False, False, False)) _
             Or prop = UCase(trans("Прокрутка минимальная ширина", False, False, False)) _
             Or prop = UCase(trans("Прокрутка минимальная вышина", False, False, False)) Or prop = UCase(trans("Прокручено по X", False, False, False)) Or prop = UCase(trans("Прокручено по Y", False, False, False)) _
            Or prop = UCase(trans("Высота заголовка", False, False, False)) Or prop = UCase(trans("Прозрачность", False, False, False)) Or prop = UCase(trans("Номер выделенной закладки", False, False, False)) Or prop = UCase(trans("Позиция выделенной закладки", False, False, False)) Or prop = UCase(trans("Поле по горизонтали", False, False, False)) Or prop = UCase(trans("Поле по вертикали", False, False, False)) Or prop = UCase(trans("Вышина заголовков столбцов", False, False, False)) Or prop = UCase(trans("Ширина столбца", False, False, False)) _
            Or prop = UCase(trans("Номер первой строки", False, False, False)) Or prop = UCase(trans("Номер последней строки", False, False, False)) _
            Or prop = UCase(trans("Номер следующей строки", False, False, False)) Or prop = UCase(trans("Номер предыдущей строки", False, False, False)) _
            Or prop = UCase(trans("Номер строки по координатам", False, False, False)) _
      Or prop = UCase(trans("Номер столбца по координатам", False, False, False)) _
     Or prop = UCase(trans("Количество строк таблицы", False, False, False)) _
     Or prop = UCase(trans("Количество столбцов", False, False, False)) _
     Or prop = UCase(trans("Высота раскрывающегося списка", False, False, False)) _
     Or prop = UCase(trans("Ширина раскрывающегося списка", False, False, False)) _
     Or prop = UCase(trans("Высота записей списка", False, False, False)) _
     Or prop = UCase(trans("Количество раскрывающихся записей", False, False, False)) _
     Or prop = UCase(trans("Номер выделенной записи", False, False, False)) _
     Or prop = UCase(trans("Найти номер записи", False, False, False)) _
     Or prop = UCase(trans("Количество записей", False, False, False)) _
     Or prop = UCase(trans("Ширина колонок списка", False, False, False)) _
     Or prop = UCase(trans("Начало ссылки", False, False, False)) _
     Or prop = UCase(trans("Длинна ссылки", False, False, False)) _
     Or prop = UCase(trans("Масштаб", False, False, False)) _
     Or prop = UCase(trans("Выделенный размер красной строки", False, False, False)) _
     Or prop = UCase(trans("Выделенный отступ слева", False, False, False)) _
     Or prop = UCase(trans("Выделенный отступ справа", False, False, False)) _
     Or prop = UCase(trans("Выделенное вертикальное смещение", False, False, False)) _
     Or prop = UCase(trans("Номер фильтра", False, False, False)) _
     Or prop = UCase(trans("Шрифт размер", False, False, False)) _
     Or prop = UCase(trans("Выделенный Шрифт размер", False, False, False)) _
     Or prop = UCase(trans("Интервал отсчета", False, False, False)) _
     Or prop = UCase(trans("Прошло интервалов", False, False, False)) _
   Or prop = MyZnak & UCase(trans("Поиск в тексте", False, False, False)) _
     Or prop = MyZnak & UCase(trans("Поиск с учетом регистра", False, False, False)) _
     Or prop = MyZnak & UCase(trans("Поиск в тексте с конца", False, False, False)) _
     Or prop = MyZnak & UCase(trans("Поиск с регулярными выражениями", False, False, False)) _
     Or prop = MyZnak & UCase(trans("Количество символов", False, False, False)) _
     Or prop = MyZnak & UCase(trans("Количество частей текста", False, False, False)) _
      Or prop = MyZnak & UCase(trans("Поиск без кавычек", False, False, False)) _
       Or prop = MyZnak & UCase(trans("Количество строк", False, False, False)) Or prop = MyZnak & UCase(trans("Количество частей без кавычек", False, False, False)) Or prop = UCase(trans("Сдвиг большой", False, False, False)) Or prop = UCase(trans("Сдвиг малый", False, False, False)) Or prop = UCase(trans("Максимум", False, False, False)) Or prop = UCase(trans("Минимум", False, False, False)) Or prop = UCase(trans("Частота отметок", False, False, False)) Or prop = UCase(trans("Количество выделенных строк", False, False, False)) Or prop = UCase(trans("Количество выделенных столбцов", False, False, False)) _
     Or prop = UCase(trans("Дней триала всего", False, False, False)) _
     Or prop = UCase(trans("Дней триала осталось", False, False, False)) _
     Then
            ' Numeric branch, the longest list. It covers coordinates, sizes, margins, counts,
            ' indices, media volume and playback position, results of prefixed text searches, and
            ' trial day counts. "Количество строк" and "Количество символов" appear here both
            ' plain and prefixed, so both forms yield the number label. Because each earlier
            ' condition is evaluated in full, a numeric property first incurs every trans call of
            ' the text, yes/no, picture, file and colour lists, plus all of this one.
            GetTypeProperty = trans("Число", False, False, False)
        ElseIf prop = UCase(trans("Положение текста", False, False, False)) Or prop = UCase(trans("Положение рисунка", False, False, False)) Then
            ' Position branch, covering only text and picture positions. The similarly named
            ' "Расположение текста" and "Выделенное положение текста" are listed in the
            ' text-alignment branch below. So "Положение текста" and "Выделенное положение текста"
            ' return different labels even though both concern text placement.
            GetTypeProperty = trans("Положение", False, False, False)
        ElseIf prop = UCase(trans("Всплывающее меню", False, False, False)) Or prop = UCase(trans("Всплывающее меню1", False, False, False)) Or prop = UCase(trans("Всплывающее меню2", False, False, False)) Or prop = UCase(trans("Вложенное всплывающее меню", False, False, False)) Then
            ' Popup-menu branch. The returned label equals the name of one listed property,
            ' "Всплывающее меню". So the result alone does not tell a caller whether the input was
            ' the base menu or a numbered or nested one; all four give the same label.
            GetTypeProperty = trans("Всплывающее меню", False, False, False)
        ElseIf prop = MyZnak & UCase(trans("Тип ключа", False, False, False)) Then
            ' Key-type branch matches only the prefixed name. A caller passing "Тип ключа" without
            ' MyZnak misses this branch and every other one, and gets "ТИП КЛЮЧА" back from the
            ' fallback. The prefixed form returns trans("Тип ключа", ...) in trans's own casing
            ' instead.
            GetTypeProperty = trans("Тип ключа", False, False, False)
        ElseIf prop = UCase(trans("Расположение текста", False, False, False)) Or prop = UCase(trans("Выделенное положение текста", False, False, False)) Then
            ' Text-alignment branch. The returned label is the same trans result as its first
            ' listed property, so that property's name and its category label coincide, as with
            ' the text, picture and popup-menu branches.
            GetTypeProperty = trans("Расположение текста", False, False, False)
        Else
            ' Fallback for names found in no list. It returns prop, which by now holds the
            ' upper-cased input rather than the caller's original string; for example, "MyProp"
            ' returns "MYPROP". Callers therefore get either a trans result in its own casing, for
            ' known names, or an upper-cased echo, for unknown ones. Code that compares the result
            ' should account for both forms.
            GetTypeProperty = prop
        End If
    End Function
End Module

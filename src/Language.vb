''' <summary>
''' Every text function returns an empty string when the current language is neither "English" nor
''' "Russian", so another language needs a branch in each one.
''' </summary>
Public Class Language
    ''' <summary>
    ''' Must stay above lang, because field initializers run in declaration order and lang reads
    ''' through this Settings instance.
    ''' </summary>
    Private Settings As New Settings
    ''' <summary>
    ''' Read once per instance from the registry, falling back to "English" when no value is stored.
    ''' </summary>
    Private lang As String = Settings.GetString("Language") 'local language variable
    ''' <summary>
    ''' Changes only this instance; nothing here writes the choice back to the registry.
    ''' </summary>
    Public Property SetLanguage() As String 'current language
        Get
            ' Returns whatever was last assigned or read from Settings. It may hold a value that
            ' none of the text functions recognise, such as "German", in which case every one of
            ' them returns "".
            Return lang
        End Get
        Set(ByVal value As String)
            ' No check is made here. Each text function reads lang on every call, so a new value
            ' shows up on the next call only; text already fetched and shown is not updated.
            lang = value
        End Set
    End Property

    ''' <summary>
    ''' Each text function follows the same pattern: start from "", overwrite on a match, return.
    ''' Adding a language means adding one more If line to every function.
    ''' </summary>
    Public Function Repair() As String
        ' Stays empty for any language without a branch below.
        Dim text As String = ""
        If lang = "English" Then text = "Hide Corrupted Icons"
        If lang = "Russian" Then text = "Вылечить плохие значки на PSP"
        ' Any lang value other than the two compared strings, including Nothing, reaches this line
        ' with text still "".
        Return text
    End Function

    ''' <summary>
    ''' The trailing space after the colon is part of the result in both languages, so text appended
    ''' by a caller follows directly without adding its own separator.
    ''' </summary>
    Public Function Repaired() As String
        Dim text As String = ""
        If lang = "English" Then text = "Repaired : "
        If lang = "Russian" Then text = "Вылечили : "
        Return text
    End Function

    ''' <summary>
    ''' Both variants end with a space and "!", so the message is complete on its own and needs no
    ''' added punctuation.
    ''' </summary>
    Public Function ConnectPSP() As String
        Dim text As String = ""
        If lang = "English" Then text = "Please plug PSP first !"
        If lang = "Russian" Then text = "Вы забыли подключить PSP !"
        Return text
    End Function

    Public Function Ok() As String
        Dim text As String = ""
        If lang = "English" Then text = "Ok"
        If lang = "Russian" Then text = "Ок"
        Return text
    End Function

    Public Function Cancel() As String
        Dim text As String = ""
        If lang = "English" Then text = "Cancel"
        If lang = "Russian" Then text = "Отмена"
        Return text
    End Function

    ''' <summary>
    ''' Returns a bare word with no colon, like SettingsString. Input, Output, Format, Level and
    ''' Status instead return text that already ends in a colon.
    ''' </summary>
    Public Function LanguageString() As String
        Dim text As String = ""
        If lang = "English" Then text = "Language"
        If lang = "Russian" Then text = "Язык"
        Return text
    End Function

    Public Function File() As String
        Dim text As String = ""
        If lang = "English" Then text = "File"
        If lang = "Russian" Then text = "Файл"
        Return text
    End Function

    Public Function Start() As String
        Dim text As String = ""
        If lang = "English" Then text = "Start"
        If lang = "Russian" Then text = "Старт"
        Return text
    End Function

    Public Function Open() As String
        Dim text As String = ""
        If lang = "English" Then text = "Open"
        If lang = "Russian" Then text = "Открыть"
        Return text
    End Function

    Public Function ExitMenu() As String
        Dim text As String = ""
        If lang = "English" Then text = "Exit"
        If lang = "Russian" Then text = "Выход"
        Return text
    End Function

    Public Function Tools() As String
        Dim text As String = ""
        If lang = "English" Then text = "Tools"
        If lang = "Russian" Then text = "Инструменты"
        Return text
    End Function

    Public Function SettingsString() As String
        Dim text As String = ""
        If lang = "English" Then text = "Settings"
        If lang = "Russian" Then text = "Настройки"
        Return text
    End Function

    Public Function Help() As String
        Dim text As String = ""
        If lang = "English" Then text = "Help"
        If lang = "Russian" Then text = "Помощь"
        Return text
    End Function

    Public Function About() As String
        Dim text As String = ""
        If lang = "English" Then text = "About"
        If lang = "Russian" Then text = "О программе"
        Return text
    End Function

    ''' <summary>
    ''' SupportEN and SupportRU keep their EN and RU suffix unchanged in both languages. Only the
    ''' word before the suffix is translated.
    ''' </summary>
    Public Function SupportEN() As String
        Dim text As String = ""
        If lang = "English" Then text = "Support EN"
        If lang = "Russian" Then text = "Техподдержка EN"
        Return text
    End Function

    Public Function SupportRU() As String
        Dim text As String = ""
        If lang = "English" Then text = "Support RU"
        If lang = "Russian" Then text = "Техподдержка RU"
        Return text
    End Function

    Public Function Delete() As String
        Dim text As String = ""
        If lang = "English" Then text = "Delete"
        If lang = "Russian" Then text = "Удалить"
        Return text
    End Function

    ''' <summary>
    ''' The colon is part of the returned label text.
    ''' </summary>
    Public Function Input() As String
        ' A caller placing a value after this label must add its own space, because the text ends
        ' at the colon with no trailing space.
        Dim text As String = ""
        If lang = "English" Then text = "In:"
        If lang = "Russian" Then text = "Входит:"
        Return text
    End Function

    ''' <summary>
    ''' Shares its name with a Job field but only returns label text.
    ''' </summary>
    Public Function Output() As String
        Dim text As String = ""
        If lang = "English" Then text = "Out:"
        If lang = "Russian" Then text = "Выходит:"
        Return text
    End Function

    Public Function Format() As String
        Dim text As String = ""
        ' Same colon-terminated form as Input and Level, so these labels line up consistently when
        ' shown beside their controls.
        If lang = "English" Then text = "Format:"
        If lang = "Russian" Then text = "Формат:"
        Return text
    End Function

    Public Function Level() As String
        Dim text As String = ""
        If lang = "English" Then text = "Level:"
        If lang = "Russian" Then text = "Уровень:"
        Return text
    End Function

    Public Function DeleteSource() As String
        Dim text As String = ""
        ' This text and FormatNames and CopyToPSP are full phrases rather than single words. They
        ' are suited to checkbox-style captions, unlike the short menu words above.
        If lang = "English" Then text = "Delete source after job done"
        If lang = "Russian" Then text = "Удалять источник после выполнения"
        Return text
    End Function

    Public Function FormatNames() As String
        Dim text As String = ""
        If lang = "English" Then text = "Autoformat names"
        If lang = "Russian" Then text = "Автоматически форматировать имена"
        Return text
    End Function

    Public Function Compressed() As String
        Dim text As String = ""
        ' Returns a lowercase word ending in "!" with no leading space. A caller joining it after
        ' other text must supply the separator, as in name & " " & Compressed().
        If lang = "English" Then text = "compressed!"
        If lang = "Russian" Then text = "сжат!"
        Return text
    End Function

    Public Function Decompressed() As String
        Dim text As String = ""
        ' Same lowercase form as Compressed, so both can be swapped into the same message position
        ' depending on the operation performed.
        If lang = "English" Then text = "decompressed!"
        If lang = "Russian" Then text = "распакован!"
        Return text
    End Function

    Public Function Done() As String
        Dim text As String = ""
        ' Matches the lowercase "!" form of Compressed and Decompressed rather than the
        ' capitalised form of the menu labels.
        If lang = "English" Then text = "done!"
        If lang = "Russian" Then text = "готов!"
        Return text
    End Function

    Public Function CopyToPSP() As String
        Dim text As String = ""
        If lang = "English" Then text = "Copy to PSP after compression"
        If lang = "Russian" Then text = "Копировать на PSP после сжатия"
        Return text
    End Function

    Public Function Status() As String
        Dim text As String = ""
        ' Ends with a colon like the other field labels, with no trailing space.
        If lang = "English" Then text = "Status:"
        If lang = "Russian" Then text = "Статус:"
        Return text
    End Function

    ''' <summary>
    ''' Named with a trailing underscore because Stop is a Visual Basic keyword.
    ''' </summary>
    Public Function Stop_() As String
        ' Returns the same word the method name avoids, because only the method name is limited by
        ' the keyword, not the string content.
        Dim text As String = ""
        If lang = "English" Then text = "Stop"
        If lang = "Russian" Then text = "Стоп"
        Return text
    End Function

    Public Function SelectNewFileName() As String
        Dim text As String = ""
        ' Ends with a colon as a prompt, unlike SaveAs, which returns a bare title with no
        ' punctuation.
        If lang = "English" Then text = "Select new file name:"
        If lang = "Russian" Then text = "Укажите новое имя файла:"
        Return text
    End Function

    Public Function SaveAs() As String
        Dim text As String = ""
        If lang = "English" Then text = "Save As"
        ' Both variants are two-word titles with no ellipsis or colon, so any caller adding "..."
        ' for a menu item must append it itself.
        If lang = "Russian" Then text = "Сохранить как"
        Return text
    End Function
End Class

''' <summary>
''' Texts of the client-profile dialog (Frm2_ClientProfile). The language codes are compared with
''' the options page's language-box text: English is its item the first commit names so
''' (Frm1_Main.Language); Japanese and Russian are no items of it. A profile name equal to
''' COMPARATOR_STRING counts as not entered.
''' </summary>
Public Module ClientProfileText
    ''' <summary>
    ''' This is ReadOnly rather than Const because its value comes from a call, ajd.alo.be(),
    ''' evaluated once when the module initializes. LCase lowers it, so an equality test against the
    ''' language-box text matches only a lower-case text.
    ''' </summary>
    Public ReadOnly LANGUAGE_ENGLISH As String = LCase(ajd.alo.be())
    ''' <summary>
    ''' These two are compared by exact text, and unlike LANGUAGE_ENGLISH they keep their capital
    ''' letter.
    ''' </summary>
    Public Const LANGUAGE_JAPANESE As String = "Japanese"
    Public Const LANGUAGE_KYRILLIC As String = "Russian"

    Public Const COMPARATOR_STRING As String = ""
    ''' <summary>
    ''' This is the message for a name equal to COMPARATOR_STRING.
    ''' </summary>
    Public Const profilenotentered As String = "Please enter a profile name."
    ' "Client profile <name> already exists."
    Public Const client_Profile As String = "Client profile "
    ''' <summary>
    ''' The two halves go around the name: client_Profile &amp; "Dive1" &amp; alreadyexisting gives
    ''' "Client profile Dive1 already exists.", with the trailing and leading spaces supplying the
    ''' gaps.
    ''' </summary>
    Public Const alreadyexisting As String = " already exists."

    ''' <summary>
    ''' Each control has one constant per language with the same stem and a suffix _ENG, _JAP or
    ''' _RUS, so the three sets line up by stem.
    ''' </summary>
    Public Const GroupBoxProfileList_Text_ENG As String = "Client profiles"
    Public Const GroupBoxClientProfile_Text_ENG As String = "Client profile"
    Public Const LabelProfilName_Text_ENG As String = "Profile name"
    Public Const ButtonNewProfile_Text_ENG As String = "New profile"
    Public Const ButtonDeleteClientProfile_Text_ENG As String = "Delete profile"
    Public Const ButtonSaveProfile_Text_ENG As String = "Save profile"
    Public Const ButtonCancelProfile_Text_ENG As String = "Cancel"
    ''' <summary>
    ''' ButtonSave is a different button from ButtonSaveProfile, and the two captions differ in
    ''' every language set.
    ''' </summary>
    Public Const ButtonSave_Text_ENG As String = "Save"
    Public Const LabelCompany_Text_ENG As String = "Company"
    Public Const LabelContact_Text_ENG As String = "Contact"
    Public Const LabelPhone_Text_ENG As String = "Phone"
    Public Const LabelEmail_Text_ENG As String = "E-mail"
    Public Const LabelAddress_Text_ENG As String = "Address"
    Public Const LabelCity_Text_ENG As String = "City"
    Public Const LabelCountry_Text_ENG As String = "Country"
    Public Const LabelZip_Text_ENG As String = "Zip code"

    ''' <summary>
    ''' The Japanese set uses the same stems as the English one, in the same order.
    ''' </summary>
    Public Const GroupBoxProfileList_Text_JAP As String = "顧客プロファイル一覧"
    Public Const GroupBoxClientProfile_Text_JAP As String = "顧客プロファイル"
    Public Const LabelProfilName_Text_JAP As String = "プロファイル名"
    Public Const ButtonNewProfile_Text_JAP As String = "新規プロファイル"
    Public Const ButtonDeleteClientProfile_Text_JAP As String = "プロファイル削除"
    Public Const ButtonSaveProfile_Text_JAP As String = "プロファイル保存"
    Public Const ButtonCancelProfile_Text_JAP As String = "キャンセル"
    Public Const ButtonSave_Text_JAP As String = "保存"
    Public Const LabelCompany_Text_JAP As String = "会社"
    Public Const LabelContact_Text_JAP As String = "担当者"
    Public Const LabelPhone_Text_JAP As String = "電話"
    Public Const LabelEmail_Text_JAP As String = "メール"
    Public Const LabelAddress_Text_JAP As String = "住所"
    Public Const LabelCity_Text_JAP As String = "市区町村"
    Public Const LabelCountry_Text_JAP As String = "国"
    Public Const LabelZip_Text_JAP As String = "郵便番号"

    ''' <summary>
    ''' The Russian set is named with the suffix _RUS.
    ''' </summary>
    Public Const GroupBoxProfileList_Text_RUS As String = "Профили клиентов"
    Public Const GroupBoxClientProfile_Text_RUS As String = "Профиль клиента"
    Public Const LabelProfilName_Text_RUS As String = "Имя профиля"
    Public Const ButtonNewProfile_Text_RUS As String = "Новый профиль"
    Public Const ButtonDeleteClientProfile_Text_RUS As String = "Удалить профиль"
    Public Const ButtonSaveProfile_Text_RUS As String = "Сохранить профиль"
    Public Const ButtonCancelProfile_Text_RUS As String = "Отмена"
    Public Const ButtonSave_Text_RUS As String = "Сохранить"
    Public Const LabelCompany_Text_RUS As String = "Компания"
    Public Const LabelContact_Text_RUS As String = "Контакт"
    Public Const LabelPhone_Text_RUS As String = "Телефон"
    Public Const LabelEmail_Text_RUS As String = "Эл. почта"
    Public Const LabelCity_Text_RUS As String = "Город"
    Public Const LabelCountry_Text_RUS As String = "Страна"
    Public Const LabelZip_Text_RUS As String = "Почтовый индекс"
End Module

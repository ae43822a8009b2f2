''' <summary>
''' Holds the start-up fill of both city lists and the two clock readouts. Everything here writes
''' straight to the controls of the default Form1 instance.
''' </summary>
Module Module4
    ''' <summary>
    ''' Only shown to the user: LoadCity copies it into Label11, while zoneshow and zoneshow2 write
    ''' the 2 directly into their arithmetic. Editing this text changes the label but no computed
    ''' hour, so the literal 2 in both functions has to change along with it.
    ''' </summary>
    Public universalZone As String = "GMT +2" 'The local zone zoneshow assumes
    ''' <summary>
    ''' Whole-hour offsets that zoneshow and zoneshow2 read on each call. A value of 2 or more sends
    ''' the call down the forward-wrap branch. Each branch wraps only once, so the result stays in
    ''' 0-23 for offsets from -22 up to 26. Every entry in utcCity lies between -12 and 13, so a
    ''' value copied from that array is inside that range.
    ''' </summary>
    Public utc1 As Integer : Public utc2 As Integer 'Offsets of the chosen cities
    ''' <summary>
    ''' zoneshow writes these on every call and they keep their values afterwards. Shour1 and
    ''' RazlikaGM are Integer, so the joined hour text "09" becomes 9 and prints without its zero.
    ''' Smin1 and Second1 are String, so "05" keeps its leading zero: a reading of 09:05:07 with
    ''' utc1 = 2 shows as "9:05:07 Днес".
    ''' </summary>
    Public Shour1 As Integer : Public Smin1 As String : Public Second1 As String : Public RazlikaGM As Integer
    ''' <summary>
    ''' The same layout for zoneshow2, held apart from the first set so the two readouts never
    ''' overwrite each other's values. Shour2 drops a leading zero when stored as Integer. Smin2 and
    ''' Second2 keep theirs as text.
    ''' </summary>
    Public Shour2 As Integer : Public Smin2 As String : Public Second2 As String : Public RazlikaGM2 As Integer
    ''' <summary>
    ''' UTC offset of each city in LoadCity's order, so one index names the same city here and in
    ''' both lists. Standard time in whole hours, as zoneshow counts; a half-hour zone keeps its
    ''' whole-hour part.
    ''' </summary>
    Public utcCity() As Integer = {
        4, -10, 3, 0, 5, -7, 2, -10, -11, 1, 3, 12, 3, 13, 5, -3, 2, -5, 5, 5,
        7, -5, 3, 4, 0, 1, -4, 1, 1, 1, 8, 2, -3, -12, -7, 6, 5, -5, -4, 10,
        -3, 1, 1, 2, -3, 1, 1, -8, -5, 1, 1, -8, 1, 4, -4, 2, 10, 3, -6, -6,
        9, 0, 8, 3, -7, -6, -5, -4, -6, 7, 0, 5, 0, 5, 4, -7, -7, -7, 1, -5,
        5, 3, -7, 2, 2, 2, 5, -6, 1, -4, 4, -7, 3, 5, -8, 2, 2, 2, -5, -5,
        1, -5, 0, -7, 8, 3, -8, -4, -5, 0, -6, 0, -8, 1, 11, 1, 8, 3, -4, 8,
        -5, 2, 4, -5, -6, -8, 10, -6, -6, 3, -11, -6, 3, 3, -5, 0, -3, -6, -6, -5,
        9, 3, -6, 2, 7, -5, -6, 5, -2, -8, -6, 6, -6, -6, 12, 9, 1, -12, -9, -10,
        1, -3, -11, -10, 3, 7, -8, -3, 4, -5, 1, 1, 1, -4, 8, -6, 0, 2, 1, -3,
        -5, 3, -4, 1, 2, 4, -4, -8, -8, -8, -7, -4, -4, 1, -3, -8, -7, -3, -8, 4,
        -4, -6, 9, 8, -6, 1, 10, -8, 1, -3, 5, 8, 2, 10, 5, 4, 3, 2, 1, -8,
        9, -6, -5, 2, -7, -6, -7, -6, -5, 8, -6, -7, -5, -3, -4, -4, -5, -4, -4, 7,
        2, 2, -5, 2, -10, 8, -6, -5, 9, -6, -6, 8, -5, -7, 1}
    ''' <summary>
    ''' Fills both drop-down lists with the same city names. Each Items.Add appends, so the order
    ''' written here is the order the lists show.
    ''' </summary>
    Public Function LoadCity() As Integer
        ' This block and the CityList2 block below must stay in step, entry for entry. Then a
        ' given index names the same city in either list, and an edit to one block needs the same
        ' edit in the other.
        Form1.CityList1.Items.Add("Абу Даби, Обединени Арабски Емирства")
        ' Index 1, paired with utcCity(1) = -10. At local 10:00 zoneshow takes the backward
        ' branch: 10 - 2 - 10 = -2, shown as 22 with Вчера.
        Form1.CityList1.Items.Add("Аваруа, Острови Кук")
        Form1.CityList1.Items.Add("Адис Абеба, Етиопия")
        Form1.CityList1.Items.Add("Акра, Гана")
        Form1.CityList1.Items.Add("Актобе, Казахстан")
        Form1.CityList1.Items.Add("Албъкърки, САЩ")
        ' Index 6, paired with utcCity(6) = 2, the same as the assumed local +2. It falls in the
        ' forward branch, but 23 + 2 - 2 is at most 23, so this entry always shows the local hour
        ' with Днес.
        Form1.CityList1.Items.Add("Александрия, Египет")
        Form1.CityList1.Items.Add("Алеутски Острови, САЩ")
        Form1.CityList1.Items.Add("Алофи, Ниуе")
        ' Index 9, utcCity(9) = 1, the largest offset that goes to the backward branch. Only local
        ' hour 0 goes negative: 0 - 2 + 1 = -1, shown as 23 with Вчера.
        Form1.CityList1.Items.Add("Амстердам, Холандия")
        Form1.CityList1.Items.Add("Аман, Йордания")
        ' Index 11, utcCity(11) = 12. At local 15:00 the forward branch gives 15 + 12 - 2 = 25,
        ' shown as 1 with Утре.
        Form1.CityList1.Items.Add("Анадир, Русия")
        Form1.CityList1.Items.Add("Анкара, Турция")
        ' Index 13 holds 13, the largest value in utcCity. Local 23:00 gives 23 + 13 - 2 = 34, and
        ' one subtraction turns it into 10 with Утре.
        Form1.CityList1.Items.Add("Апия, Самоа")
        Form1.CityList1.Items.Add("Астана, Казахстан")
        Form1.CityList1.Items.Add("Асунсион, Парагвай")
        Form1.CityList1.Items.Add("Атина, Гърция")
        Form1.CityList1.Items.Add("Атланта, САЩ")
        Form1.CityList1.Items.Add("Ахмадабад, Индия")
        Form1.CityList1.Items.Add("Ашкабат, Туркменистан")
        Form1.CityList1.Items.Add("Банкок, Тайланд")
        Form1.CityList1.Items.Add("Балтимор, САЩ")
        Form1.CityList1.Items.Add("Багдад, Ирак")
        Form1.CityList1.Items.Add("Баку, Азърбайджан")
        Form1.CityList1.Items.Add("Бамако, Мали")
        Form1.CityList1.Items.Add("Барселона, Испания")
        Form1.CityList1.Items.Add("Бас - Тер, Гваделупа")
        Form1.CityList1.Items.Add("Берлин, Германия")
        Form1.CityList1.Items.Add("Берн, Швейцария")
        Form1.CityList1.Items.Add("Белград, Сърбия")
        Form1.CityList1.Items.Add("Бейджинг, Китай")
        Form1.CityList1.Items.Add("Бейрут, Либия")
        Form1.CityList1.Items.Add("Бело Хоризонте, Бразилия")
        ' Index 33 holds -12, the smallest value in utcCity, shared only with index 157. Local
        ' 00:00 gives 0 - 2 - 12 = -14, and one addition turns it into 10 with Вчера.
        Form1.CityList1.Items.Add("Бейкъровите острови")
        Form1.CityList1.Items.Add("Билингс, САЩ")
        Form1.CityList1.Items.Add("Бишкек, Киргизстан")
        Form1.CityList1.Items.Add("Бомбай, Индия")
        Form1.CityList1.Items.Add("Бостън, САЩ")
        Form1.CityList1.Items.Add("Бриджтаун, Барбадос")
        Form1.CityList1.Items.Add("Брисбейн, Австралия")
        Form1.CityList1.Items.Add("Бразилия, Бразилия")
        Form1.CityList1.Items.Add("Братислава, Словения")
        Form1.CityList1.Items.Add("Будапеща, Унгария")
        Form1.CityList1.Items.Add("Букурещ, Румъния")
        Form1.CityList1.Items.Add("Буенос Айрес, Аржентина")
        Form1.CityList1.Items.Add("Брюксел, Белгия")
        Form1.CityList1.Items.Add("Варшава, Полша")
        Form1.CityList1.Items.Add("Ванкувър, Канада")
        Form1.CityList1.Items.Add("Вашингтон, САЩ")
        Form1.CityList1.Items.Add("Вадуц, Лихтенщайн")
        Form1.CityList1.Items.Add("Ватиканът, Ватиканът")
        ' Index 51, utcCity(51) = -8. The same text appears again at index 53 with utcCity(53) =
        ' 4. The item text alone cannot tell the two apart, so the offset must be picked by the
        ' selected index.
        Form1.CityList1.Items.Add("Виктория, Канада")
        Form1.CityList1.Items.Add("Виена, Австрия")
        ' Index 53, utcCity(53) = 4. It shares its text with index 51, which holds -8.
        Form1.CityList1.Items.Add("Виктория, Сейшели")
        Form1.CityList1.Items.Add("Вилемщат, Холандски Антили")
        Form1.CityList1.Items.Add("Вилнюс, Литва")
        Form1.CityList1.Items.Add("Владивосток, Русия")
        Form1.CityList1.Items.Add("Грозни, Русия")
        Form1.CityList1.Items.Add("Гуадалахара, Мексико")
        Form1.CityList1.Items.Add("Далас, САЩ")
        Form1.CityList1.Items.Add("Дарвин, Австралия")
        Form1.CityList1.Items.Add("Дакар, Сенегал")
        Form1.CityList1.Items.Add("Далиен, Китай")
        Form1.CityList1.Items.Add("Дамаск, Сирия")
        Form1.CityList1.Items.Add("Денвър, САЩ")
        Form1.CityList1.Items.Add("Де Моинс, САЩ")
        Form1.CityList1.Items.Add("Детройт, САЩ")
        Form1.CityList1.Items.Add("Джорджтаун, Гаяна")
        Form1.CityList1.Items.Add("Джаксън, САЩ")
        Form1.CityList1.Items.Add("Джакарта, Индонезия")
        Form1.CityList1.Items.Add("Джеймстаун, Света Елена")
        Form1.CityList1.Items.Add("Душанбе, Таджикистан")
        Form1.CityList1.Items.Add("Дъблин, Ирландия")
        Form1.CityList1.Items.Add("Екатеринбург, Русия")
        Form1.CityList1.Items.Add("Ереван, Армения")
        Form1.CityList1.Items.Add("Елена, САЩ")
        Form1.CityList1.Items.Add("Едмонтън, Канада")
        Form1.CityList1.Items.Add("Ел Пасо, САЩ")
        Form1.CityList1.Items.Add("Загреб, Хърватска")
        Form1.CityList1.Items.Add("Индианополис, САЩ")
        Form1.CityList1.Items.Add("Исламабад, Пакистан")
        Form1.CityList1.Items.Add("Истанбул, Турция")
        Form1.CityList1.Items.Add("Йелоунайф, Канада")
        Form1.CityList1.Items.Add("Йоханесбург, Южна Африка")
        Form1.CityList1.Items.Add("Кайро, Египет")
        Form1.CityList1.Items.Add("Калининград, Русия")
        Form1.CityList1.Items.Add("Калкута, Индия")
        Form1.CityList1.Items.Add("Канзас Сити, САЩ")
        Form1.CityList1.Items.Add("Казабланка, Мароко")
        Form1.CityList1.Items.Add("Кастрис, Сен Лучия")
        Form1.CityList1.Items.Add("Кабул, Афганистан")
        Form1.CityList1.Items.Add("Калгари, Канада")
        Form1.CityList1.Items.Add("Кампала, Уганда")
        Form1.CityList1.Items.Add("Карачи, Пакистан")
        Form1.CityList1.Items.Add("Карсон Сити, САЩ")
        Form1.CityList1.Items.Add("Кейп Таун, Южна Африка")
        Form1.CityList1.Items.Add("Киев, Украйна")
        Form1.CityList1.Items.Add("Кишинев, Молдова")
        Form1.CityList1.Items.Add("Квебек, Канада")
        Form1.CityList1.Items.Add("Кливланд, САЩ")
        Form1.CityList1.Items.Add("Копенхаген, Дания")
        Form1.CityList1.Items.Add("Колумбия, САЩ")
        Form1.CityList1.Items.Add("Конакри, Гвинея")
        Form1.CityList1.Items.Add("Колорадо Спрингс, САЩ")
        Form1.CityList1.Items.Add("Куала Лампур, Малайзия")
        Form1.CityList1.Items.Add("Кувейт сити, Кувейт")
        Form1.CityList1.Items.Add("Лас Вегас, САЩ")
        Form1.CityList1.Items.Add("Ла Паз, Боливия")
        Form1.CityList1.Items.Add("Луисвил, Съединени Щати")
        Form1.CityList1.Items.Add("Лисабон, Португалия")
        Form1.CityList1.Items.Add("Литъл Рок, САЩ")
        ' Index 111, whose utcCity entry is 0. Local hours 2 to 23 map to two hours earlier with
        ' Днес. Hours 0 and 1 wrap to 22 and 23 with Вчера.
        Form1.CityList1.Items.Add("Лондон, Обединено кралство")
        ' Index 112, utcCity(112) = -8. Local 05:00 gives 5 - 2 - 8 = -5, shown as 19 with Вчера.
        ' From local 10:00 on, the result is 0 or more and shows Днес.
        Form1.CityList1.Items.Add("Лос Анджелис, САЩ")
        Form1.CityList1.Items.Add("Любляна, Словения")
        Form1.CityList1.Items.Add("Магадан, Русия")
        Form1.CityList1.Items.Add("Мадрид, Испания")
        Form1.CityList1.Items.Add("Макау, Китай")
        Form1.CityList1.Items.Add("Манама, Бахрейн")
        Form1.CityList1.Items.Add("Манаус, Бразилия")
        Form1.CityList1.Items.Add("Манила, Филипини")
        Form1.CityList1.Items.Add("Манчестър, САЩ")
        Form1.CityList1.Items.Add("Мапуто, Мозамбик")
        Form1.CityList1.Items.Add("Маскат, Оман")
        Form1.CityList1.Items.Add("Маями, САЩ")
        Form1.CityList1.Items.Add("Мексико, Мексико")
        Form1.CityList1.Items.Add("Мексикали, Мексико")
        Form1.CityList1.Items.Add("Мелбърн, Австралия")
        Form1.CityList1.Items.Add("Мемфис, САЩ")
        Form1.CityList1.Items.Add("Минеаполис, САЩ")
        Form1.CityList1.Items.Add("Минск, Беларус")
        Form1.CityList1.Items.Add("Мидуей Атол")
        Form1.CityList1.Items.Add("Милуоки, САЩ")
        Form1.CityList1.Items.Add("Могадишу, Сомалия")
        ' Index 133, utcCity(133) = 3. Local 21:00 gives 21 + 3 - 2 = 22, so the readout stays on
        ' Днес, one hour ahead of the local clock.
        Form1.CityList1.Items.Add("Москва, Русия")
        Form1.CityList1.Items.Add("Монреал, Канада")
        Form1.CityList1.Items.Add("Монровия, Либерия")
        Form1.CityList1.Items.Add("Монтевидео, Уругвай")
        Form1.CityList1.Items.Add("Монтерей, Мексико")
        Form1.CityList1.Items.Add("Монгомъри, САЩ")
        Form1.CityList1.Items.Add("Монпелие, САЩ")
        Form1.CityList1.Items.Add("Нагоя, Япония")
        Form1.CityList1.Items.Add("Найроби, Кения")
        Form1.CityList1.Items.Add("Нашвил, САЩ")
        Form1.CityList1.Items.Add("Никозия, Кипър")
        Form1.CityList1.Items.Add("Новосибирск, Русия")
        ' Index 145, utcCity(145) = -5, so the shown hour is seven below the local hour. Local
        ' 06:00 gives -1 and wraps to 23 with Вчера.
        Form1.CityList1.Items.Add("Ню Йорк, САЩ")
        Form1.CityList1.Items.Add("Ню Орлиънс, САЩ")
        Form1.CityList1.Items.Add("Ню Дели, Индия")
        Form1.CityList1.Items.Add("Нюк, Гренландия")
        Form1.CityList1.Items.Add("Олимпия, САЩ")
        Form1.CityList1.Items.Add("Омаха, САЩ")
        Form1.CityList1.Items.Add("Омск, Русия")
        Form1.CityList1.Items.Add("Остин, САЩ")
        Form1.CityList1.Items.Add("Оклахома Сити, САЩ")
        Form1.CityList1.Items.Add("Окланд, Нова Зеландия")
        Form1.CityList1.Items.Add("Осака-Кобе, Япония")
        Form1.CityList1.Items.Add("Осло, Норвегия")
        ' Index 157, utcCity(157) = -12, as at index 33. Any local hour below 14 goes negative (13
        ' - 2 - 12 = -1, shown as 23 with Вчера), which is the longest previous-day span in the
        ' table.
        Form1.CityList1.Items.Add("Острови Хауленд")
        Form1.CityList1.Items.Add("О-ви Гамбер, Френска Полинезия")
        Form1.CityList1.Items.Add("Остров Джонстън")
        Form1.CityList1.Items.Add("Париж, Франция")
        Form1.CityList1.Items.Add("Парамарибо, Суринам")
        Form1.CityList1.Items.Add("Паго Паго, Американска Самоа")
        Form1.CityList1.Items.Add("Папиете, Френска Полинезия")
        Form1.CityList1.Items.Add("Петербург, Русия")
        Form1.CityList1.Items.Add("Пном Пен, Камбоджа")
        Form1.CityList1.Items.Add("Портланд, САЩ")
        Form1.CityList1.Items.Add("Порто Алегре, Бразилия")
        Form1.CityList1.Items.Add("Порт Луис, Мавриций")
        Form1.CityList1.Items.Add("Провидънс, САЩ")
        Form1.CityList1.Items.Add("Подгорица, Черна Гора")
        Form1.CityList1.Items.Add("Прага, Чешка република")
        Form1.CityList1.Items.Add("Прищина, Косово")
        Form1.CityList1.Items.Add("Плимут, Монтсерат")
        Form1.CityList1.Items.Add("Пърт, Австралия")
        Form1.CityList1.Items.Add("Реджина, Канада")
        Form1.CityList1.Items.Add("Рейкявик, Исландия")
        Form1.CityList1.Items.Add("Рига, Латвия")
        Form1.CityList1.Items.Add("Рим, Италия")
        Form1.CityList1.Items.Add("Рио Де Женейро, Бразилия")
        Form1.CityList1.Items.Add("Ричмънд, САЩ")
        Form1.CityList1.Items.Add("Рияд, Саудитска Арабия")
        Form1.CityList1.Items.Add("Росо, Доминика")
        Form1.CityList1.Items.Add("Ротердам, Нидерландия")
        ' Index 184, utcCity(184) = 2, matching the +2 in universalZone. As with index 6, the
        ' readout repeats the local hour with Днес.
        Form1.CityList1.Items.Add("София, България")
        Form1.CityList1.Items.Add("Самара, Русия")
        Form1.CityList1.Items.Add("Сантяго, Чили")
        Form1.CityList1.Items.Add("Сан Франциско, САЩ")
        Form1.CityList1.Items.Add("Сан Диего, САЩ")
        Form1.CityList1.Items.Add("Сан Хосе, САЩ")
        Form1.CityList1.Items.Add("Санта Фе, САЩ")
        Form1.CityList1.Items.Add("Сан Хуан, Порто Рико")
        Form1.CityList1.Items.Add("Санто Доминго, Доминиканска република")
        Form1.CityList1.Items.Add("Сараево, Босна и Херцеговина")
        Form1.CityList1.Items.Add("Сао Пауло, Бразилия")
        Form1.CityList1.Items.Add("Салем, САЩ")
        Form1.CityList1.Items.Add("Салт Лейк Сити, САЩ")
        Form1.CityList1.Items.Add("Салвадор, Бразилия")
        Form1.CityList1.Items.Add("Сакраменто, САЩ")
        Form1.CityList1.Items.Add("Сен-Дени, Реюнион")
        Form1.CityList1.Items.Add("Сейнт Джордж, Гренада")
        Form1.CityList1.Items.Add("Сент Луис, САЩ")
        Form1.CityList1.Items.Add("Сеул, Южна Корея")
        Form1.CityList1.Items.Add("Сингапур Сити, Сингапур")
        Form1.CityList1.Items.Add("Сиукс Фолс, Съединени Щати")
        Form1.CityList1.Items.Add("Скопие, Македония")
        Form1.CityList1.Items.Add("Сидни, Австралия")
        Form1.CityList1.Items.Add("Сиатъл, САЩ")
        Form1.CityList1.Items.Add("Стокхолм, Швеция")
        Form1.CityList1.Items.Add("Стенли, Фолклендски Острови")
        Form1.CityList1.Items.Add("Сурат, Индия")
        Form1.CityList1.Items.Add("Тайпе, Тайван")
        Form1.CityList1.Items.Add("Талин, Естония")
        Form1.CityList1.Items.Add("Тасмания, Австралия")
        Form1.CityList1.Items.Add("Ташкент, Узбекистан")
        Form1.CityList1.Items.Add("Тбилиси, Грузия")
        Form1.CityList1.Items.Add("Техеран, Иран")
        Form1.CityList1.Items.Add("Тел Авив, Израел")
        Form1.CityList1.Items.Add("Тирана, Албания")
        Form1.CityList1.Items.Add("Тихуана, Мексико")
        ' Index 220, utcCity(220) = 9. Local 18:00 gives 18 + 9 - 2 = 25, shown as 1 with Утре.
        ' Every local hour from 17 up crosses midnight.
        Form1.CityList1.Items.Add("Токио, Япония")
        Form1.CityList1.Items.Add("Топека, САЩ")
        Form1.CityList1.Items.Add("Торонто, Канада")
        Form1.CityList1.Items.Add("Триполи, Либия")
        Form1.CityList1.Items.Add("Туксон, Съединени Щати")
        Form1.CityList1.Items.Add("Тулса, Мексико")
        Form1.CityList1.Items.Add("Уайтхорс, Канада")
        Form1.CityList1.Items.Add("Уинипег, Канада")
        Form1.CityList1.Items.Add("Уилмингтън, САЩ")
        Form1.CityList1.Items.Add("Улан Батор, Монголия")
        Form1.CityList1.Items.Add("Фарго, САЩ")
        Form1.CityList1.Items.Add("Феникс, САЩ")
        Form1.CityList1.Items.Add("Филаделфия, САЩ")
        Form1.CityList1.Items.Add("Форталеза, Бразилия")
        Form1.CityList1.Items.Add("Форт де Франс, Мартиника")
        Form1.CityList1.Items.Add("Фредериктън, Канада")
        Form1.CityList1.Items.Add("Хавана, Куба")
        Form1.CityList1.Items.Add("Халифакс, Канада")
        Form1.CityList1.Items.Add("Хамилтън, Бермуда")
        Form1.CityList1.Items.Add("Ханой, Виетнам")
        Form1.CityList1.Items.Add("Хараре, Зимбабве")
        Form1.CityList1.Items.Add("Хартум, Судан")
        Form1.CityList1.Items.Add("Хартфорд, САЩ")
        Form1.CityList1.Items.Add("Хелзинки, Финландия")
        ' Index 244, utcCity(244) = -10. Local hours 0 to 11 give -12 to -1 and wrap to 12 through
        ' 23 with Вчера.
        Form1.CityList1.Items.Add("Хонолулу, САЩ")
        Form1.CityList1.Items.Add("Хонг Конк, Китай")
        Form1.CityList1.Items.Add("Хюстън, САЩ")
        Form1.CityList1.Items.Add("Чарлстън, САЩ")
        Form1.CityList1.Items.Add("Чеджу, Китай")
        Form1.CityList1.Items.Add("Чикаго, САЩ")
        Form1.CityList1.Items.Add("Чихуаха, Мексико")
        Form1.CityList1.Items.Add("Шангхай, Китай")
        Form1.CityList1.Items.Add("Шарлот, САЩ")
        Form1.CityList1.Items.Add("Шейен, САЩ")
        ' Last entry, index 254, paired with the final element of utcCity, which is 1. The list
        ' and the array both hold 255 entries. A second call to LoadCity would append another 255
        ' names to each list, and indexes 255 and up would have no utcCity element.
        Form1.CityList1.Items.Add("Шербург, Франция")





        ' Copy of the CityList1 block in the same order. Keep it identical so indexes in the two
        ' lists match.
        Form1.CityList2.Items.Add("Абу Даби, Обединени Арабски Емирства")
        ' Index 1 here as well. An entry at this position in either list pairs with utcCity(1) =
        ' -10.
        Form1.CityList2.Items.Add("Аваруа, Острови Кук")
        Form1.CityList2.Items.Add("Адис Абеба, Етиопия")
        Form1.CityList2.Items.Add("Акра, Гана")
        Form1.CityList2.Items.Add("Актобе, Казахстан")
        Form1.CityList2.Items.Add("Албъкърки, САЩ")
        Form1.CityList2.Items.Add("Александрия, Египет")
        Form1.CityList2.Items.Add("Алеутски Острови, САЩ")
        Form1.CityList2.Items.Add("Алофи, Ниуе")
        Form1.CityList2.Items.Add("Амстердам, Холандия")
        Form1.CityList2.Items.Add("Аман, Йордания")
        Form1.CityList2.Items.Add("Анадир, Русия")
        Form1.CityList2.Items.Add("Анкара, Турция")
        Form1.CityList2.Items.Add("Апия, Самоа")
        Form1.CityList2.Items.Add("Астана, Казахстан")
        Form1.CityList2.Items.Add("Асунсион, Парагвай")
        Form1.CityList2.Items.Add("Атина, Гърция")
        Form1.CityList2.Items.Add("Атланта, САЩ")
        Form1.CityList2.Items.Add("Ахмадабад, Индия")
        Form1.CityList2.Items.Add("Ашкабат, Туркменистан")
        Form1.CityList2.Items.Add("Банкок, Тайланд")
        Form1.CityList2.Items.Add("Балтимор, САЩ")
        Form1.CityList2.Items.Add("Багдад, Ирак")
        Form1.CityList2.Items.Add("Баку, Азърбайджан")
        Form1.CityList2.Items.Add("Бамако, Мали")
        Form1.CityList2.Items.Add("Барселона, Испания")
        Form1.CityList2.Items.Add("Бас - Тер, Гваделупа")
        Form1.CityList2.Items.Add("Берлин, Германия")
        Form1.CityList2.Items.Add("Берн, Швейцария")
        Form1.CityList2.Items.Add("Белград, Сърбия")
        Form1.CityList2.Items.Add("Бейджинг, Китай")
        Form1.CityList2.Items.Add("Бейрут, Либия")
        Form1.CityList2.Items.Add("Бело Хоризонте, Бразилия")
        Form1.CityList2.Items.Add("Бейкъровите острови")
        Form1.CityList2.Items.Add("Билингс, САЩ")
        Form1.CityList2.Items.Add("Бишкек, Киргизстан")
        Form1.CityList2.Items.Add("Бомбай, Индия")
        Form1.CityList2.Items.Add("Бостън, САЩ")
        Form1.CityList2.Items.Add("Бриджтаун, Барбадос")
        Form1.CityList2.Items.Add("Брисбейн, Австралия")
        Form1.CityList2.Items.Add("Бразилия, Бразилия")
        Form1.CityList2.Items.Add("Братислава, Словения")
        Form1.CityList2.Items.Add("Будапеща, Унгария")
        Form1.CityList2.Items.Add("Букурещ, Румъния")
        Form1.CityList2.Items.Add("Буенос Айрес, Аржентина")
        Form1.CityList2.Items.Add("Брюксел, Белгия")
        Form1.CityList2.Items.Add("Варшава, Полша")
        Form1.CityList2.Items.Add("Ванкувър, Канада")
        Form1.CityList2.Items.Add("Вашингтон, САЩ")
        Form1.CityList2.Items.Add("Вадуц, Лихтенщайн")
        Form1.CityList2.Items.Add("Ватиканът, Ватиканът")
        ' Index 51, and its twin text sits at index 53 again. Both lists repeat the duplicate at
        ' the same positions, so the indexes still match.
        Form1.CityList2.Items.Add("Виктория, Канада")
        Form1.CityList2.Items.Add("Виена, Австрия")
        Form1.CityList2.Items.Add("Виктория, Сейшели")
        Form1.CityList2.Items.Add("Вилемщат, Холандски Антили")
        Form1.CityList2.Items.Add("Вилнюс, Литва")
        Form1.CityList2.Items.Add("Владивосток, Русия")
        Form1.CityList2.Items.Add("Грозни, Русия")
        Form1.CityList2.Items.Add("Гуадалахара, Мексико")
        Form1.CityList2.Items.Add("Далас, САЩ")
        Form1.CityList2.Items.Add("Дарвин, Австралия")
        Form1.CityList2.Items.Add("Дакар, Сенегал")
        Form1.CityList2.Items.Add("Далиен, Китай")
        Form1.CityList2.Items.Add("Дамаск, Сирия")
        Form1.CityList2.Items.Add("Денвър, САЩ")
        Form1.CityList2.Items.Add("Де Моинс, САЩ")
        Form1.CityList2.Items.Add("Детройт, САЩ")
        Form1.CityList2.Items.Add("Джорджтаун, Гаяна")
        Form1.CityList2.Items.Add("Джаксън, САЩ")
        Form1.CityList2.Items.Add("Джакарта, Индонезия")
        Form1.CityList2.Items.Add("Джеймстаун, Света Елена")
        Form1.CityList2.Items.Add("Душанбе, Таджикистан")
        Form1.CityList2.Items.Add("Дъблин, Ирландия")
        Form1.CityList2.Items.Add("Екатеринбург, Русия")
        Form1.CityList2.Items.Add("Ереван, Армения")
        Form1.CityList2.Items.Add("Елена, САЩ")
        Form1.CityList2.Items.Add("Едмонтън, Канада")
        Form1.CityList2.Items.Add("Ел Пасо, САЩ")
        Form1.CityList2.Items.Add("Загреб, Хърватска")
        Form1.CityList2.Items.Add("Индианополис, САЩ")
        Form1.CityList2.Items.Add("Исламабад, Пакистан")
        Form1.CityList2.Items.Add("Истанбул, Турция")
        Form1.CityList2.Items.Add("Йелоунайф, Канада")
        Form1.CityList2.Items.Add("Йоханесбург, Южна Африка")
        Form1.CityList2.Items.Add("Кайро, Египет")
        Form1.CityList2.Items.Add("Калининград, Русия")
        Form1.CityList2.Items.Add("Калкута, Индия")
        Form1.CityList2.Items.Add("Канзас Сити, САЩ")
        Form1.CityList2.Items.Add("Казабланка, Мароко")
        Form1.CityList2.Items.Add("Кастрис, Сен Лучия")
        Form1.CityList2.Items.Add("Кабул, Афганистан")
        Form1.CityList2.Items.Add("Калгари, Канада")
        Form1.CityList2.Items.Add("Кампала, Уганда")
        Form1.CityList2.Items.Add("Карачи, Пакистан")
        Form1.CityList2.Items.Add("Карсон Сити, САЩ")
        Form1.CityList2.Items.Add("Кейп Таун, Южна Африка")
        Form1.CityList2.Items.Add("Киев, Украйна")
        Form1.CityList2.Items.Add("Кишинев, Молдова")
        Form1.CityList2.Items.Add("Квебек, Канада")
        Form1.CityList2.Items.Add("Кливланд, САЩ")
        Form1.CityList2.Items.Add("Копенхаген, Дания")
        Form1.CityList2.Items.Add("Колумбия, САЩ")
        Form1.CityList2.Items.Add("Конакри, Гвинея")
        Form1.CityList2.Items.Add("Колорадо Спрингс, САЩ")
        Form1.CityList2.Items.Add("Куала Лампур, Малайзия")
        Form1.CityList2.Items.Add("Кувейт сити, Кувейт")
        Form1.CityList2.Items.Add("Лас Вегас, САЩ")
        Form1.CityList2.Items.Add("Ла Паз, Боливия")
        Form1.CityList2.Items.Add("Луисвил, Съединени Щати")
        Form1.CityList2.Items.Add("Лисабон, Португалия")
        Form1.CityList2.Items.Add("Литъл Рок, САЩ")
        ' Index 111, the same slot as in CityList1, paired with utcCity(111) = 0.
        Form1.CityList2.Items.Add("Лондон, Обединено кралство")
        Form1.CityList2.Items.Add("Лос Анджелис, САЩ")
        Form1.CityList2.Items.Add("Любляна, Словения")
        Form1.CityList2.Items.Add("Магадан, Русия")
        Form1.CityList2.Items.Add("Мадрид, Испания")
        Form1.CityList2.Items.Add("Макау, Китай")
        Form1.CityList2.Items.Add("Манама, Бахрейн")
        Form1.CityList2.Items.Add("Манаус, Бразилия")
        Form1.CityList2.Items.Add("Манила, Филипини")
        Form1.CityList2.Items.Add("Манчестър, САЩ")
        Form1.CityList2.Items.Add("Мапуто, Мозамбик")
        Form1.CityList2.Items.Add("Маскат, Оман")
        Form1.CityList2.Items.Add("Маями, САЩ")
        Form1.CityList2.Items.Add("Мексико, Мексико")
        Form1.CityList2.Items.Add("Мексикали, Мексико")
        Form1.CityList2.Items.Add("Мелбърн, Австралия")
        Form1.CityList2.Items.Add("Мемфис, САЩ")
        Form1.CityList2.Items.Add("Минеаполис, САЩ")
        Form1.CityList2.Items.Add("Минск, Беларус")
        Form1.CityList2.Items.Add("Мидуей Атол")
        Form1.CityList2.Items.Add("Милуоки, САЩ")
        Form1.CityList2.Items.Add("Могадишу, Сомалия")
        Form1.CityList2.Items.Add("Москва, Русия")
        Form1.CityList2.Items.Add("Монреал, Канада")
        Form1.CityList2.Items.Add("Монровия, Либерия")
        Form1.CityList2.Items.Add("Монтевидео, Уругвай")
        Form1.CityList2.Items.Add("Монтерей, Мексико")
        Form1.CityList2.Items.Add("Монгомъри, САЩ")
        Form1.CityList2.Items.Add("Монпелие, САЩ")
        Form1.CityList2.Items.Add("Нагоя, Япония")
        Form1.CityList2.Items.Add("Найроби, Кения")
        Form1.CityList2.Items.Add("Нашвил, САЩ")
        Form1.CityList2.Items.Add("Никозия, Кипър")
        Form1.CityList2.Items.Add("Новосибирск, Русия")
        Form1.CityList2.Items.Add("Ню Йорк, САЩ")
        Form1.CityList2.Items.Add("Ню Орлиънс, САЩ")
        Form1.CityList2.Items.Add("Ню Дели, Индия")
        Form1.CityList2.Items.Add("Нюк, Гренландия")
        Form1.CityList2.Items.Add("Олимпия, САЩ")
        Form1.CityList2.Items.Add("Омаха, САЩ")
        Form1.CityList2.Items.Add("Омск, Русия")
        Form1.CityList2.Items.Add("Остин, САЩ")
        Form1.CityList2.Items.Add("Оклахома Сити, САЩ")
        Form1.CityList2.Items.Add("Окланд, Нова Зеландия")
        Form1.CityList2.Items.Add("Осака-Кобе, Япония")
        Form1.CityList2.Items.Add("Осло, Норвегия")
        Form1.CityList2.Items.Add("Острови Хауленд")
        Form1.CityList2.Items.Add("О-ви Гамбер, Френска Полинезия")
        Form1.CityList2.Items.Add("Остров Джонстън")
        Form1.CityList2.Items.Add("Париж, Франция")
        Form1.CityList2.Items.Add("Парамарибо, Суринам")
        Form1.CityList2.Items.Add("Паго Паго, Американска Самоа")
        Form1.CityList2.Items.Add("Папиете, Френска Полинезия")
        Form1.CityList2.Items.Add("Петербург, Русия")
        Form1.CityList2.Items.Add("Пном Пен, Камбоджа")
        Form1.CityList2.Items.Add("Портланд, САЩ")
        Form1.CityList2.Items.Add("Порто Алегре, Бразилия")
        Form1.CityList2.Items.Add("Порт Луис, Мавриций")
        Form1.CityList2.Items.Add("Провидънс, САЩ")
        Form1.CityList2.Items.Add("Подгорица, Черна Гора")
        Form1.CityList2.Items.Add("Прага, Чешка република")
        Form1.CityList2.Items.Add("Прищина, Косово")
        Form1.CityList2.Items.Add("Плимут, Монтсерат")
        Form1.CityList2.Items.Add("Пърт, Австралия")
        Form1.CityList2.Items.Add("Реджина, Канада")
        Form1.CityList2.Items.Add("Рейкявик, Исландия")
        Form1.CityList2.Items.Add("Рига, Латвия")
        Form1.CityList2.Items.Add("Рим, Италия")
        Form1.CityList2.Items.Add("Рио Де Женейро, Бразилия")
        Form1.CityList2.Items.Add("Ричмънд, САЩ")
        Form1.CityList2.Items.Add("Рияд, Саудитска Арабия")
        Form1.CityList2.Items.Add("Росо, Доминика")
        Form1.CityList2.Items.Add("Ротердам, Нидерландия")
        Form1.CityList2.Items.Add("София, България")
        Form1.CityList2.Items.Add("Самара, Русия")
        Form1.CityList2.Items.Add("Сантяго, Чили")
        Form1.CityList2.Items.Add("Сан Франциско, САЩ")
        Form1.CityList2.Items.Add("Сан Диего, САЩ")
        Form1.CityList2.Items.Add("Сан Хосе, САЩ")
        Form1.CityList2.Items.Add("Санта Фе, САЩ")
        Form1.CityList2.Items.Add("Сан Хуан, Порто Рико")
        Form1.CityList2.Items.Add("Санто Доминго, Доминиканска република")
        Form1.CityList2.Items.Add("Сараево, Босна и Херцеговина")
        Form1.CityList2.Items.Add("Сао Пауло, Бразилия")
        Form1.CityList2.Items.Add("Салем, САЩ")
        Form1.CityList2.Items.Add("Салт Лейк Сити, САЩ")
        Form1.CityList2.Items.Add("Салвадор, Бразилия")
        Form1.CityList2.Items.Add("Сакраменто, САЩ")
        Form1.CityList2.Items.Add("Сен-Дени, Реюнион")
        Form1.CityList2.Items.Add("Сейнт Джордж, Гренада")
        Form1.CityList2.Items.Add("Сент Луис, САЩ")
        Form1.CityList2.Items.Add("Сеул, Южна Корея")
        Form1.CityList2.Items.Add("Сингапур Сити, Сингапур")
        Form1.CityList2.Items.Add("Сиукс Фолс, Съединени Щати")
        Form1.CityList2.Items.Add("Скопие, Македония")
        Form1.CityList2.Items.Add("Сидни, Австралия")
        Form1.CityList2.Items.Add("Сиатъл, САЩ")
        Form1.CityList2.Items.Add("Стокхолм, Швеция")
        Form1.CityList2.Items.Add("Стенли, Фолклендски Острови")
        Form1.CityList2.Items.Add("Сурат, Индия")
        Form1.CityList2.Items.Add("Тайпе, Тайван")
        Form1.CityList2.Items.Add("Талин, Естония")
        Form1.CityList2.Items.Add("Тасмания, Австралия")
        Form1.CityList2.Items.Add("Ташкент, Узбекистан")
        Form1.CityList2.Items.Add("Тбилиси, Грузия")
        Form1.CityList2.Items.Add("Техеран, Иран")
        Form1.CityList2.Items.Add("Тел Авив, Израел")
        Form1.CityList2.Items.Add("Тирана, Албания")
        Form1.CityList2.Items.Add("Тихуана, Мексико")
        Form1.CityList2.Items.Add("Токио, Япония")
        Form1.CityList2.Items.Add("Топека, САЩ")
        Form1.CityList2.Items.Add("Торонто, Канада")
        Form1.CityList2.Items.Add("Триполи, Либия")
        Form1.CityList2.Items.Add("Туксон, Съединени Щати")
        Form1.CityList2.Items.Add("Тулса, Мексико")
        Form1.CityList2.Items.Add("Уайтхорс, Канада")
        Form1.CityList2.Items.Add("Уинипег, Канада")
        Form1.CityList2.Items.Add("Уилмингтън, САЩ")
        Form1.CityList2.Items.Add("Улан Батор, Монголия")
        Form1.CityList2.Items.Add("Фарго, САЩ")
        Form1.CityList2.Items.Add("Феникс, САЩ")
        Form1.CityList2.Items.Add("Филаделфия, САЩ")
        Form1.CityList2.Items.Add("Форталеза, Бразилия")
        Form1.CityList2.Items.Add("Форт де Франс, Мартиника")
        Form1.CityList2.Items.Add("Фредериктън, Канада")
        Form1.CityList2.Items.Add("Хавана, Куба")
        Form1.CityList2.Items.Add("Халифакс, Канада")
        Form1.CityList2.Items.Add("Хамилтън, Бермуда")
        Form1.CityList2.Items.Add("Ханой, Виетнам")
        Form1.CityList2.Items.Add("Хараре, Зимбабве")
        Form1.CityList2.Items.Add("Хартум, Судан")
        Form1.CityList2.Items.Add("Хартфорд, САЩ")
        Form1.CityList2.Items.Add("Хелзинки, Финландия")
        Form1.CityList2.Items.Add("Хонолулу, САЩ")
        Form1.CityList2.Items.Add("Хонг Конк, Китай")
        Form1.CityList2.Items.Add("Хюстън, САЩ")
        Form1.CityList2.Items.Add("Чарлстън, САЩ")
        Form1.CityList2.Items.Add("Чеджу, Китай")
        Form1.CityList2.Items.Add("Чикаго, САЩ")
        Form1.CityList2.Items.Add("Чихуаха, Мексико")
        Form1.CityList2.Items.Add("Шангхай, Китай")
        Form1.CityList2.Items.Add("Шарлот, САЩ")
        Form1.CityList2.Items.Add("Шейен, САЩ")
        ' Index 254 again, closing CityList2 at the same 255 entries as CityList1.
        Form1.CityList2.Items.Add("Шербург, Франция")

        ' Runs after both lists are filled and shows the same text as universalZone. LoadCity has
        ' no Return statement, so its Integer result is always 0.
        Form1.Label11.Text = universalZone

    End Function
    ''' <summary>
    ''' Shows the current time for the first chosen zone in TimeZone1, tagged as yesterday, today or
    ''' tomorrow. The local clock is taken as two hours ahead of UTC, so the target hour is local
    ''' hour - 2 + utc1.
    ''' </summary>
    Public Function zoneshow() As Integer
        ' The clock is read once, so the hour, minutes and seconds come from the same moment.
        Dim Vreme As String = TimeString

        ' Both branches read the clock the same way. Whether the zone is behind the local clock's
        ' +2 only decides which midnight crossing is tested: forward for offsets of 2 or more,
        ' backward for smaller ones (so London at local 00:30 is 22:30 yesterday, not -2:30).
        If utc1 >= 2 Then
            ' TimeString gives the local time as "HH:mm:ss" in 24-hour form. Characters 0-1 are
            ' the hour, 3-4 the minutes and 6-7 the seconds; the colons at 2 and 5 are skipped.
            Shour1 = Val(Vreme.Chars(0))
            ' Joins the second hour digit onto the first. For "14:05:09" this rebuilds the hour
            ' from '1' and '4', and the minute and second pairs below are built the same way.
            Shour1 = Shour1 & Val(Vreme.Chars(1))
            ' Val returns a Double, and storing it in the String Smin1 gives the text "0" for
            ' minute 05. The next line can then append the units digit and keep the leading zero.
            Smin1 = Val(Vreme.Chars(3))
            ' & joins as text, so "0" joined with 5 gives "05". For 14:05:09, Smin1 ends as "05".
            Smin1 = Smin1 & Val(Vreme.Chars(4))
            ' The seconds are built in the same two steps. Second1 is also text, so "09" keeps its
            ' zero in the readout.
            Second1 = Val(Vreme.Chars(6))
            ' After this line the three parts hold 14, "05" and "09" for a reading of 14:05:09.
            ' Only the hour takes part in arithmetic.
            Second1 = Second1 & Val(Vreme.Chars(7))
            ' Worked example: local 23:xx with utc1 = 5 gives 23 + 5 - 2 = 26, which the next test
            ' wraps.
            RazlikaGM = Shour1 + utc1 - 2
            ' Past 23 means the target zone has already passed midnight. Subtracting 24 brings it
            ' back into 0-23, so 26 shows as 2 with "Утре" (tomorrow). One subtraction is enough
            ' for any result up to 47.
            If RazlikaGM > 23 Then
                ' VB applies - before &, so RazlikaGM - 24 is computed as a number and then
                ' joined. A local reading of 23:05:09 with utc1 = 5 gives 26 and the text "2:05:09
                ' Утре".
                Form1.TimeZone1.Text = RazlikaGM - 24 & ":" & Smin1 & ":" & Second1 & " " & "Утре"
            Else
                ' Result in 0-23: same calendar day as the local clock, labelled "Днес" (today).
                Form1.TimeZone1.Text = RazlikaGM & ":" & Smin1 & ":" & Second1 & " " & "Днес"
            End If
        Else
            ' Same parsing as the first branch; see above for the character positions.
            Shour1 = Val(Vreme.Chars(0))
            ' This branch runs when utc1 is 1 or less, which includes 0 and every negative offset.
            Shour1 = Shour1 & Val(Vreme.Chars(1))
            Smin1 = Val(Vreme.Chars(3))
            Smin1 = Smin1 & Val(Vreme.Chars(4))
            Second1 = Val(Vreme.Chars(6))
            ' The minute and second text goes into the readout unchanged. Only the hour moves with
            ' the offset, so every zone shows the same minutes and seconds as the local clock.
            Second1 = Second1 & Val(Vreme.Chars(7))
            ' Worked example: local 01:xx with utc1 = -5 gives 1 - 2 - 5 = -6, which the next test
            ' wraps.
            RazlikaGM = Shour1 - 2 + utc1
            ' Below zero means the target zone is still on the previous day. Adding 24 gives 24 +
            ' (-6) = 18, shown with "Вчера" (yesterday). One addition is enough for any result
            ' down to -24.
            If RazlikaGM < 0 Then
                ' + binds tighter than &, so 24 + RazlikaGM is summed first. With a local reading
                ' of 01:30:00 and utc1 = -5, RazlikaGM is -6 and the label reads "18:30:00 Вчера".
                Form1.TimeZone1.Text = 24 + RazlikaGM & ":" & Smin1 & ":" & Second1 & " " & "Вчера"
            Else
                ' Result of zero or more stays on the local calendar day and is labelled "Днес"
                ' (today).
                Form1.TimeZone1.Text = RazlikaGM & ":" & Smin1 & ":" & Second1 & " " & "Днес"
            End If
        End If
    End Function
    ''' <summary>
    ''' Second-zone twin of zoneshow. It uses utc2 and the Shour2/Smin2/Second2/RazlikaGM2 fields
    ''' and writes to TimeZone2. Any change to the offset rule or the day labels has to be made in
    ''' both functions.
    ''' </summary>
    Public Function zoneshow2() As Integer
        ' Read once, as in zoneshow.
        Dim Vreme As String = TimeString

        ' The same split as in zoneshow: 2 and above tests only the forward wrap. When utc2 is 2
        ' the result equals the local hour, so it never goes past 23.
        If utc2 >= 2 Then
            ' This takes the first hour digit. The next line appends the second digit as text, and
            ' storing "07" into the Integer Shour2 gives 7.
            Shour2 = Val(Vreme.Chars(0))
            Shour2 = Shour2 & Val(Vreme.Chars(1))
            Smin2 = Val(Vreme.Chars(3))
            Smin2 = Smin2 & Val(Vreme.Chars(4))
            ' Joins the two second digits in one statement. This gives the same digit pair as the
            ' two-step form used in zoneshow.
            Second2 = Val(Vreme.Chars(6)) & Val(Vreme.Chars(7))
            ' Same rule as zoneshow: local hour minus the assumed +2 of the local clock, plus the
            ' chosen offset. Local 22 with utc2 = 4 gives 24, which wraps to 0 "Утре" (tomorrow).
            RazlikaGM2 = Shour2 + utc2 - 2
            ' Only results above 23 are wrapped here, by subtracting 24 once.
            If RazlikaGM2 > 23 Then
                ' The subtraction happens before the joining, as in zoneshow. A local reading of
                ' 22:10:00 with utc2 = 4 gives 24 and the text "0:10:00 Утре".
                Form1.TimeZone2.Text = RazlikaGM2 - 24 & ":" & Smin2 & ":" & Second2 & " " & "Утре"
            Else
                ' Results from 0 to 23 land here. When utc2 is 2, every local hour reaches this
                ' line unchanged.
                Form1.TimeZone2.Text = RazlikaGM2 & ":" & Smin2 & ":" & Second2 & " " & "Днес"
            End If
        Else
            ' Same character positions as above: hour 0-1, minutes 3-4, seconds 6-7.
            Shour2 = Val(Vreme.Chars(0))
            ' A local hour of "00" joins to "00" and is stored as 0. That is why local midnight
            ' needs the backward wrap for any offset below 2.
            Shour2 = Shour2 & Val(Vreme.Chars(1))
            Smin2 = Val(Vreme.Chars(3))
            Smin2 = Smin2 & Val(Vreme.Chars(4))
            Second2 = Val(Vreme.Chars(6)) & Val(Vreme.Chars(7))

            ' Local 00 with utc2 = -3 gives 0 - 2 - 3 = -5, which the next test turns into 19
            ' "Вчера" (yesterday).
            RazlikaGM2 = Shour2 - 2 + utc2
            ' A negative hour belongs to the previous day, so 24 is added once.
            If RazlikaGM2 < 0 Then
                ' 24 + RazlikaGM2 is summed before the joining. A local reading of 00:45:30 with
                ' utc2 = -3 gives -5 and the text "19:45:30 Вчера".
                Form1.TimeZone2.Text = 24 + RazlikaGM2 & ":" & Smin2 & ":" & Second2 & " " & "Вчера"


            Else
                ' Zero or more is kept as is and marked "Днес" (today).
                Form1.TimeZone2.Text = RazlikaGM2 & ":" & Smin2 & ":" & Second2 & " " & "Днес"

            End If
        End If
    End Function
End Module

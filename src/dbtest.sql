CREATE TABLE bdg_Accnt (
    Act_Id INTEGER PRIMARY KEY AUTOINCREMENT,
    Act_Name VARCHAR(50),
    Act_Num VARCHAR(50),
    Act_Owner VARCHAR(50),
    Act_Value INTEGER,
    Bnk_Id INTEGER
);

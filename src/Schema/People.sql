-- The library's own tables, columns named as the captions of the People data set
-- (and of DataPLAN_SDK's Entity_DocumentFile). Dates are kept as text; names and codes compare
-- without regard to case, as in the host's archive.
CREATE TABLE Entity (
    Id INTEGER PRIMARY KEY,
    Title TEXT, Name TEXT, SecondName TEXT, LastName TEXT, TitleStrange TEXT,
    NameComplete TEXT COLLATE NOCASE, Firm TEXT, DateBirth TEXT, FiscalCode TEXT COLLATE NOCASE, PIVA TEXT COLLATE NOCASE,
    AddressName TEXT, AddressNumber TEXT, AddressCode TEXT, AddressCity TEXT,
    AddressProvince TEXT, AddressCountry TEXT, AddressComplete TEXT,
    PhoneHome TEXT, PhoneOffice TEXT, PhoneMobile TEXT, PhoneFax TEXT,
    Email TEXT, Web TEXT, ReceiverName TEXT, ReceiverAddress TEXT, IBAN TEXT,
    IdBank INTEGER, IsTrashed INTEGER NOT NULL DEFAULT 0, BuyerDiscount INTEGER DEFAULT 0, EntityNote TEXT
);

CREATE TABLE Feature (
    Id INTEGER NOT NULL,
    IdFeature TEXT NOT NULL,
    FeatureValue TEXT,
    PRIMARY KEY (IdFeature, Id)
);

CREATE TABLE Entity_History (
    Id INTEGER NOT NULL,
    Title TEXT, Name TEXT, SecondName TEXT, LastName TEXT, TitleStrange TEXT,
    NameComplete TEXT, Firm TEXT, DateBirth TEXT, FiscalCode TEXT, PIVA TEXT,
    AddressName TEXT, AddressNumber TEXT, AddressCode TEXT, AddressCity TEXT,
    AddressProvince TEXT, AddressCountry TEXT, AddressComplete TEXT,
    PhoneHome TEXT, PhoneOffice TEXT, PhoneMobile TEXT, PhoneFax TEXT,
    Email TEXT, Web TEXT, ReceiverName TEXT, ReceiverAddress TEXT, IBAN TEXT,
    IdPeopleBank INTEGER, PeopleBank TEXT, IsTrashed INTEGER, BuyerDiscount INTEGER,
    HistoryUser TEXT, HistoryDate TEXT, HistoryIdAction INTEGER, HistoryAction TEXT, EntityNote TEXT
);

CREATE TABLE Entity_Contact (
    IdContact INTEGER NOT NULL,
    Id INTEGER NOT NULL,
    Name TEXT, Phone TEXT, Email TEXT, NoteExtra TEXT, Fax TEXT,
    PRIMARY KEY (Id, IdContact)
);

CREATE TABLE Entity_DocumentFile (
    IdDocumentFile INTEGER PRIMARY KEY,
    Id INTEGER NOT NULL,
    FileBody BLOB, FileName TEXT, FileExtension TEXT, FileDescription TEXT
);

CREATE TABLE JobList (
    InputFile TEXT,
    OutputFile TEXT,
    Output TEXT,
    [Level] TEXT,
    InputName TEXT,
    OutputName TEXT,
    Код TEXT NOT NULL PRIMARY KEY,
    Status TEXT
);

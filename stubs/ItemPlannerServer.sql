-- Stand-in for Carmen's ItemPlanner database: tblItems, the table that the program reads and the
-- items editor writes, with a few example items. Make it with:
--   sqlite3 ItemPlannerServer.mdb < stubs/ItemPlannerServer.sql
CREATE TABLE tblItems (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    Naam TEXT,
    Opt2Directory TEXT,
    Opt2VastNaamGedeelte TEXT,
    Opt2FormatGedeelte TEXT,
    Opt2VariabelNaamGedeelte INTEGER
);
INSERT INTO tblItems (Naam, Opt2Directory, Opt2VastNaamGedeelte, Opt2FormatGedeelte, Opt2VariabelNaamGedeelte) VALUES
    ('Ochtendshow', '/tmp/uitzendingen/ochtend', 'OCHTEND', '', 1),
    ('Nieuws', '/tmp/uitzendingen/nieuws', 'NIEUWS', 'yyyyMMddHH', 6),
    ('Avondprogramma', '/tmp/uitzendingen/avond', 'AVOND', 'dd-MM-yy', 1),
    ('Weekend Special', '/tmp/uitzendingen/weekend', 'WEEKEND', '', 1);

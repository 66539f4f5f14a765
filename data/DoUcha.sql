-- The program's database (DoUcha.mdb beside DoUcha.exe): the schema and a small sample.
CREATE TABLE lekce (id INTEGER PRIMARY KEY AUTOINCREMENT, cislekce VARCHAR(50), nazevces VARCHAR(255), nazevsvk VARCHAR(255), nezevpl VARCHAR(255));
CREATE TABLE slovicka (ID INTEGER PRIMARY KEY AUTOINCREMENT, ang VARCHAR(255), ces VARCHAR(255), cislekce VARCHAR(255), pl VARCHAR(255), poradi VARCHAR(255), svk VARCHAR(255), zvukang VARCHAR(255), zvukces VARCHAR(255), zvukpl VARCHAR(50), zvuksvk VARCHAR(50));
CREATE TABLE save (id INTEGER PRIMARY KEY);

INSERT INTO lekce (cislekce, nazevces, nazevsvk, nezevpl) VALUES
 ('001', 'Zvířata', 'Zvieratá', 'Zwierzęta'),
 ('002', 'Barvy', 'Farby', 'Kolory'),
 ('003', 'Čísla', 'Čísla', 'Liczby');

INSERT INTO slovicka (ang, ces, cislekce, pl, poradi, svk, zvukang, zvukces, zvukpl, zvuksvk) VALUES
 ('dog', 'pes', '001', 'pies', '1', 'pes', 'a0011', 'c0011', 'p0011', 's0011'),
 ('cat', 'kočka', '001', 'kot', '2', 'mačka', 'a0012', 'c0012', 'p0012', 's0012'),
 ('horse', 'kůň', '001', 'koń', '3', 'kôň', 'a0013', 'c0013', 'p0013', 's0013'),
 ('blank', 'blank', '001', 'blank', '4', 'blank', 'a0014', 'c0014', 'p0014', 's0014'),
 ('red', 'červená', '002', 'czerwony', '1', 'červená', 'a0021', 'c0021', 'p0021', 's0021'),
 ('green', 'zelená', '002', 'zielony', '2', 'zelená', 'a0022', 'c0022', 'p0022', 's0022'),
 ('blue', 'modrá', '002', 'niebieski', '3', 'modrá', 'a0023', 'c0023', 'p0023', 's0023'),
 ('one', 'jedna', '003', 'jeden', '1', 'jeden', 'a0031', 'c0031', 'p0031', 's0031'),
 ('two', 'dva', '003', 'dwa', '2', 'dva', 'a0032', 'c0032', 'p0032', 's0032'),
 ('book', 'kniha', NULL, 'książka', NULL, 'kniha', NULL, NULL, NULL, NULL);

-- Demo rows for the stand-in database (made by stubs/start.sh): persons of two files, some with a
-- resident ID that the register stand-in knows, some without, two that the register does not know.
insert into person (pnr, akte, name, vorname, gebdat, strasse, hsnr, plz, ort, geschlecht, ewo) values (1, 100, 'Müller', 'Hans', '01.02.1960', 'Hauptstraße', '1', '12345', 'Musterstadt', 'M', '1001');
insert into person (pnr, akte, name, vorname, gebdat, strasse, hsnr, plz, ort, geschlecht, ewo) values (2, 100, 'Müller', 'Erika', '03.04.1962', 'Hauptstraße', '1', '12345', 'Musterstadt', 'W', null);
insert into person (pnr, akte, name, vorname, gebdat, strasse, hsnr, plz, ort, geschlecht, ewo) values (3, 200, 'Schmidt', 'Peter', '05.06.1970', 'Bahnhofstraße', '5', '12345', 'Musterstadt', 'M', '1003');
insert into person (pnr, akte, name, vorname, gebdat, strasse, hsnr, plz, ort, geschlecht, ewo) values (4, 200, 'Becker', 'Anna', '07.08.1980', 'Gartenweg', '3', '12345', 'Musterstadt', 'W', '1004');
insert into person (pnr, akte, name, vorname, gebdat, strasse, hsnr, plz, ort, geschlecht, ewo) values (5, 200, 'Weber', 'Jürgen', '09.10.1990', 'Gartenweg', '7a', '12345', 'Musterstadt', 'M', null);
insert into person (pnr, akte, name, vorname, gebdat, strasse, hsnr, plz, ort, geschlecht, ewo) values (6, 200, 'Schulz', 'Maria', '11.12.1955', 'Hauptstraße', '9', '12345', 'Musterstadt', 'W', '1006');
insert into person (pnr, akte, name, vorname, gebdat, strasse, hsnr, plz, ort, geschlecht, ewo) values (7, 200, 'Nobody', 'Unbekannt', '01.01.1950', 'Hauptstraße', '99', '12345', 'Musterstadt', 'M', '9999');
insert into person (pnr, akte, name, vorname, gebdat, strasse, hsnr, plz, ort, geschlecht, ewo) values (8, 200, 'Fremd', 'Otto', '02.02.1945', 'Feldweg', '2', '12345', 'Musterstadt', 'M', null);

-- Tables Meso43 reads and writes, in plain SQL that SQL Server, Oracle and SQLite all take.
create table person (
  pnr integer primary key,
  akte integer,
  name varchar(60),
  vorname varchar(60),
  gebdat varchar(10),
  strasse varchar(60),
  hsnr varchar(10),
  plz varchar(10),
  ort varchar(60),
  namenszusatz varchar(30),
  gebname varchar(60),
  geschlecht varchar(5),
  strschl varchar(20),
  kennz varchar(20),
  ewo varchar(20)
);
create table tmp_meso_ewo_daten (
  ewo_id varchar(20),
  Nname varchar(60),
  Vname varchar(60),
  Namens_zusatz varchar(30),
  Geb_Name varchar(60),
  Geb_Datum varchar(20),
  Geschlecht varchar(5),
  Strasse varchar(60),
  Hsnr varchar(10),
  Strschl varchar(20),
  Plz varchar(10),
  Ort varchar(60),
  Geb_Ort varchar(60),
  EWONutzer varchar(60),
  geschrieben_um varchar(30),
  pcname varchar(60)
);
create table tmp_meso_kriterien (
  pcname varchar(60),
  modul integer,
  akte integer,
  nutzer varchar(60),
  aktenzeichen varchar(60),
  abfragegrund varchar(100)
);

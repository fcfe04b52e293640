-- Schema of a new bases/zallefen.db, as it stands before FrmSplash's upgrade steps add their
-- columns and tables (CSQLite). The start runs it through CBase, which encrypts the file.
CREATE TABLE rev (user TEXT, pass TEXT, fecha DATE, tgen TEXT, usos INTEGER, rec TEXT);
INSERT INTO rev (user, pass, fecha, tgen, usos, rec) VALUES ('zallefen', '', NULL, '', 0, 'NO');
CREATE TABLE contactos (_id INTEGER PRIMARY KEY AUTOINCREMENT, id_contacto TEXT, nombres TEXT, apellidos TEXT, telefono1 TEXT, telefono2 TEXT, email TEXT, direccion TEXT, ciudad TEXT, cod_postal TEXT, provincia TEXT, tipo_doc TEXT, nro_doc TEXT, estado TEXT);
CREATE TABLE fichas_cab (_id INTEGER PRIMARY KEY AUTOINCREMENT, id_fichacab TEXT, anio TEXT, juzgado TEXT, materia TEXT, expediente TEXT, pri_instancia TEXT, seg_instancia TEXT, ter_instancia TEXT, fecha_inicio DATE, caratula TEXT, contacto TEXT, estado TEXT, caratula_actor TEXT, caratula_demandado TEXT, caratula_proceso TEXT);
CREATE TABLE fichas_det (_id INTEGER PRIMARY KEY AUTOINCREMENT, id_fichadet TEXT, ficha_cab TEXT, tipo TEXT, descripcion TEXT, estado TEXT, fecha DATE, url TEXT);

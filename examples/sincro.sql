-- Sample temp/sincro.db: the tables that CSincro reads and deletes from, and REV, where
-- CBase.SincroPrep records the date.
CREATE TABLE REV (FECHA TEXT);
CREATE TABLE contactos (_id INTEGER PRIMARY KEY AUTOINCREMENT, id_contacto TEXT, nombres TEXT, apellidos TEXT, telefono1 TEXT, telefono2 TEXT, email TEXT, direccion TEXT, ciudad TEXT, cod_postal TEXT, provincia TEXT, tipo_doc TEXT, nro_doc TEXT, estado TEXT, clasificacion TEXT, sincro TEXT);
CREATE TABLE fichas_cab (_id INTEGER PRIMARY KEY AUTOINCREMENT, id_fichacab TEXT, anio TEXT, juzgado TEXT, materia TEXT, expediente TEXT, pri_instancia TEXT, seg_instancia TEXT, ter_instancia TEXT, fecha_inicio DATE, caratula TEXT, contacto TEXT, estado TEXT, caratula_actor TEXT, caratula_demandado TEXT, caratula_proceso TEXT, fuero TEXT, avance TEXT, alerta TEXT, alerta_m TEXT, fecha_mod DATE, sincro TEXT);
CREATE TABLE fichas_det (_id INTEGER PRIMARY KEY AUTOINCREMENT, id_fichadet TEXT, ficha_cab TEXT, tipo TEXT, descripcion TEXT, estado TEXT, fecha DATE, url TEXT);
CREATE TABLE fichas_int (_id INTEGER PRIMARY KEY AUTOINCREMENT, id_fichaint TEXT, id_fichacab TEXT, contacto TEXT, clasificacion TEXT, observaciones TEXT, estado TEXT);
INSERT INTO contactos (id_contacto, nombres, apellidos, telefono1, telefono2, email, direccion, ciudad, cod_postal, provincia, tipo_doc, nro_doc, estado, clasificacion) VALUES
 ('c-1', 'Ana', 'Paz', '4444-1111', '-', 'ana@correo.example', 'Calle 1', 'La Plata', '1900', 'BUENOS AIRES', 'DNI', '20111222', 'ACTIVO', 'PERSONA FISICA'),
 ('c-2', 'Luis', 'Sosa', '4444-2222', '-', 'luis@correo.example', 'Calle 2', 'Quilmes', '1878', 'BUENOS AIRES', 'DNI', '21333444', 'ACTIVO', 'PERSONA FISICA'),
 ('c''3', 'Eva', 'Roca', '4444-3333', '-', '-', 'Calle 3', 'Tandil', '7000', 'BUENOS AIRES', 'DNI', '22555666', 'ACTIVO', 'PERSONA FISICA'),
 ('c-4', 'Juan', 'Gil', '4444-4444', '-', '-', 'Calle 4', 'Azul', '7300', 'BUENOS AIRES', 'DNI', '23777888', 'ELIMINADO', 'PERSONA FISICA');
INSERT INTO fichas_cab (id_fichacab, anio, juzgado, materia, expediente, pri_instancia, seg_instancia, ter_instancia, fecha_inicio, caratula, contacto, estado, caratula_actor, caratula_demandado, caratula_proceso, fuero, avance, alerta, alerta_m, fecha_mod) VALUES
 ('f-1', '2026', 'Juzgado Civil 3', 'Civil', '123/2026', 'SI', 'NO', 'NO', '2026-03-02', 'PAZ c/ SOSA s/ DAÑOS', 'c-1', 'ACTIVO', 'PAZ', 'SOSA', 'DAÑOS', 'CIVIL', 'EN TRAMITE', 'NO', 'NO', '2026-03-02'),
 ('f-2', '2025', 'Juzgado Laboral 1', 'Laboral', '77/2025', 'SI', 'NO', 'NO', '2025-08-10', 'ROCA c/ GIL s/ DESPIDO', 'c''3', 'ARCHIVADO', 'ROCA', 'GIL', 'DESPIDO', 'LABORAL', 'EN TRAMITE', 'NO', 'NO', '2025-08-10');
INSERT INTO fichas_det (id_fichadet, ficha_cab, tipo, descripcion, estado, fecha, url) VALUES
 ('d-1', 'f-1', 'ESCRITO', 'Demanda', 'ACTIVO', '2026-03-02', 'demanda'),
 ('d-2', 'f-1', 'ESCRITO', 'Borrador viejo', 'ELIMINADO', '2026-03-03', 'borrador'),
 ('d-3', 'f-2', 'NOTA', 'Audiencia', 'ACTIVO', '2025-09-01', '');
INSERT INTO fichas_int (id_fichaint, id_fichacab, contacto, clasificacion, observaciones, estado) VALUES
 ('i-1', 'f-1', 'Ana Paz', 'ACTOR', 'Cliente', 'ACTIVO'),
 ('i-2', 'f-1', 'Luis Sosa', 'DEMANDADO', '-', 'ACTIVO'),
 ('i-3', 'f-2', 'Eva Roca', 'ACTOR', '-', 'ACTIVO');

-- Sample modcct.db for the stand-in vendor's site: the models that CModelos reads.
CREATE TABLE documentos (descripcion TEXT, ubicacion TEXT, ruta TEXT, tipo TEXT, categoria TEXT);
INSERT INTO documentos VALUES ('Demanda por despido', 'modelos/laboral', 'modelos/laboral/demanda_despido.rtf', 'Modelos', 'LABORAL');
INSERT INTO documentos VALUES ('Intimacion al empleador', 'modelos/laboral', 'modelos/laboral/intimacion.rtf', 'Modelos', 'LABORAL');
INSERT INTO documentos VALUES ('Cedula de notificacion', 'modelos/cedulas', 'modelos/cedulas/cedula.rtf', 'Modelos', 'CEDULAS');
INSERT INTO documentos VALUES ('Demanda de alimentos', 'modelos/familia', 'modelos/familia/alimentos.rtf', 'Modelos', 'FAMILIA');
INSERT INTO documentos VALUES ('Denuncia penal', 'modelos/penal', 'modelos/penal/denuncia.rtf', 'Modelos', 'PENAL');
INSERT INTO documentos VALUES ('Convenio de comercio', 'convenios', 'convenios/cct_130_75.rtf', 'Convenios', 'COMERCIO');

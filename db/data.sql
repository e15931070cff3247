-- What a job needs to start on a fresh database: the company, its branch and the session's user.
SET NAMES utf8mb4;

INSERT INTO empresa (id, razonsocial, cuit) VALUES (1, 'Empresa Demo S.A.', '30-71234567-8');
INSERT INTO entidad (id, apellido, nombre, tipo_documento, nro_documento) VALUES
  (1, 'Casa Central', '', 'CUIT', 0),
  (330, 'Administrador', 'Usuario', 'DNI', 20000330);
INSERT INTO sucursal (id, nro, nombre, empresa_id, entidad_id, direccion) VALUES (1, 1, 'Casa Central', 1, 1, 'Calle 1 100');
INSERT INTO usuario (entidad_id, usuario, password, sistema, activo, superusuario) VALUES (330, 'admin', MD5('cambiame'), 'SISTEMA', 1, 1);

INSERT INTO enumerado (lista, valor, orden) VALUES
  ('RELACION', 'CONYUGE', 1), ('RELACION', 'HIJO/A', 2), ('RELACION', 'PADRE/MADRE', 3), ('RELACION', 'HERMANO/A', 4), ('RELACION', 'OTRO', 5),
  ('SEXO', 'MASCULINO', 1), ('SEXO', 'FEMENINO', 2),
  ('TIPO_DOC', 'DNI', 1), ('TIPO_DOC', 'LC', 2), ('TIPO_DOC', 'LE', 3), ('TIPO_DOC', 'CUIT', 4), ('TIPO_DOC', 'PASAPORTE', 5),
  ('ESTADO_CIVIL', 'SOLTERO/A', 1), ('ESTADO_CIVIL', 'CASADO/A', 2), ('ESTADO_CIVIL', 'DIVORCIADO/A', 3), ('ESTADO_CIVIL', 'VIUDO/A', 4),
  ('CONDICION_IVA', 'CONSUMIDOR FINAL', 1), ('CONDICION_IVA', 'RESPONSABLE INSCRIPTO', 2), ('CONDICION_IVA', 'MONOTRIBUTO', 3), ('CONDICION_IVA', 'EXENTO', 4);
INSERT INTO pais (id, nombre) VALUES (1, 'ARGENTINA'), (2, 'PARAGUAY');
INSERT INTO provincia (id, pais_id, nombre) VALUES (1, 1, 'BUENOS AIRES'), (2, 1, 'CORDOBA'), (3, 2, 'CENTRAL');
INSERT INTO localidad (id, provincia_id, nombre, cp) VALUES (1, 1, 'LA PLATA', '1900'), (2, 1, 'MAR DEL PLATA', '7600'), (3, 2, 'CORDOBA', '5000'), (4, 3, 'ASUNCION', '1001');
UPDATE entidad SET localidad_id = 1;
UPDATE sucursal SET localidad_id = 1;
INSERT INTO enumerado (lista, valor, orden) VALUES ('FUENTE_TIPO', 'EVENTO', 1), ('FUENTE_TIPO', 'ENTIDAD', 2);

-- Characteristics: the types that Form1's FrmCaracteristica and FrmAsociado's diagnosis picker open, and
-- entidad 165169 with its "CLIENTE_" characteristics for Form1's FrmCaracteristicasDinam.
INSERT INTO caracteristica (id, tipo, descripcion, color, detalle) VALUES
  (1, 'ESTADO ORDEN PENDIENTE', 'EN PREPARACION', -256, 'La orden se está armando'),
  (2, 'ESTADO ORDEN PENDIENTE', 'DEMORADA', -65536, 'Falta mercadería'),
  (3, 'DIAGNOSTICO', 'CELIAQUIA', 0, ''), (4, 'DIAGNOSTICO', 'DIABETES', 0, ''), (5, 'DIAGNOSTICO', 'HIPERTENSION', 0, ''),
  (6, 'CLIENTE_RUBRO', 'COMERCIO', 0, ''), (7, 'CLIENTE_RUBRO', 'INDUSTRIA', 0, ''), (8, 'CLIENTE_RUBRO', 'SERVICIOS', 0, ''),
  (9, 'CLIENTE_ZONA', 'NORTE', 0, ''), (10, 'CLIENTE_ZONA', 'SUR', 0, ''),
  (11, 'CLIENTE_CANAL', 'MOSTRADOR', 0, ''), (12, 'CLIENTE_CANAL', 'WEB', 0, '');
INSERT INTO entidad (id, apellido, nombre, tipo_documento, nro_documento, localidad_id) VALUES (165169, 'Cliente', 'Con Características', 'DNI', 20165169, 1);
INSERT INTO entidad_caracteristica (entidad_id, caracteristica_id) VALUES (165169, 6), (165169, 10);
-- Clients: zones, categories, and the clients Form1's buttons name (2530 and 190 with a branch).
INSERT INTO zona (id, nombre) VALUES (1, 'CENTRO'), (2, 'NORTE'), (3, 'SUR');
INSERT INTO cliente_categoria (id, categoria, descripcion, padre_id, adicionales) VALUES
  (1, 'MINORISTA', 'Clientes de mostrador', 0, '{}'),
  (2, 'MAYORISTA', 'Clientes por mayor', 0, '{"ES_MAYORISTA":true}');
INSERT INTO entidad (id, apellido, nombre, tipo_documento, nro_documento, cuil, domicilio, localidad_id) VALUES
  (2, 'Socio', 'Prueba', 'DNI', 20000002, '', 'Calle 7 700', 1),
  (5448, 'Gomez', 'Maria', 'DNI', 25544800, '27-25544800-0', 'Calle 50 1234', 1),
  (31049, 'Lopez', 'Carlos', 'DNI', 31104900, '', 'Avenida 1 310', 1),
  (2530, 'Distribuidora Norte', '', 'CUIT', 0, '30-70253000-4', 'Ruta 2 km 25', 2),
  (190, 'Almacen El Sol', '', 'CUIT', 0, '30-70019000-1', 'Calle 19 190', 3);
INSERT INTO cliente (entidad_id, fecha_alta) VALUES (2, '2020-01-01'), (5448, '2020-01-01'), (31049, '2020-01-01'), (2530, '2020-01-01'), (190, '2020-01-01');
INSERT INTO cliente_cliente_cat (cliente_id, cliente_categoria_id) VALUES (5448, 1), (2530, 2);
INSERT INTO mail (entidad_id, direccion, dominio) VALUES (5448, 'mgomez', 'example.com');
INSERT INTO telefono (entidad_id, tipo, cod_area, numero) VALUES (5448, 'CELULAR', '221', '4550000');
INSERT INTO cliente_sucursal (cliente_id, nombre, direccion, zona_id) VALUES
  (2530, 'Casa Central', 'Ruta 2 km 25', 2),
  (190, 'Casa Central', 'Calle 19 190', 1);

-- Suppliers: the currencies, the category tree, and the characteristics the supplier card ticks.
INSERT INTO moneda (id, nombre, simbolo, cotizacion, depende_id, es_base, orden) VALUES
  (1, 'PESO', '$', 1, 0, 1, 1), (2, 'DOLAR', 'U$S', 1000, 1, 0, 2), (3, 'EURO', '€', 1100, 2, 0, 3);
INSERT INTO proveedor_categoria (id, categoria, padre_id) VALUES
  (1, 'INSUMOS', 0), (2, 'PAPELERIA', 1), (3, 'LIMPIEZA', 1), (4, 'SERVICIOS', 0);
INSERT INTO caracteristica (tipo, descripcion) VALUES
  ('PAGO PROVEEDOR', 'Pago Pendiente'), ('PROVEEDOR CONCILIADO', 'SI'), ('PROVEEDOR CONCILIADO', 'NO');

-- Users: roles, the branch of user 330, price lists, and the branch's sender of self-service mails,
-- which goes to a local SMTP receiver on 127.0.0.1:2525 (e.g. python3 -m aiosmtpd -n -l 127.0.0.1:2525).
INSERT INTO rol (id, nombre, web) VALUES (1, 'ADMINISTRADOR', 0), (2, 'VENDEDOR', 0), (3, 'CLIENTE AUTOGESTION', 1);
INSERT INTO usuario_rol (usuario_id, rol_id) VALUES (330, 1);
INSERT INTO usuario_sucursal (usuario_id, sucursal_id) VALUES (330, 1);
INSERT INTO lista_precio (id, nombre, descripcion) VALUES (1, 'GENERAL', 'Lista de precios general'), (2, 'MAYORISTA', 'Lista de precios mayorista');
INSERT INTO salutacion_categoria (id, descripcion) VALUES (1, 'AUTOGESTION');
INSERT INTO mail (entidad_id, direccion, dominio, vServidorSMTPAdic, vPuertoAdic, vDesdeNombreAdic)
  VALUES (1, 'autogestion', 'empresademo.example', '127.0.0.1', 2525, 'Empresa Demo');
INSERT INTO mail_permiso (mail_id, salutacion_categoria_id) SELECT id, 1 FROM mail WHERE entidad_id = 1 AND direccion = 'autogestion';

-- Credit data: the lists of FrmDatosCrediticios' combos (the states are compared by their text).
INSERT INTO enumerado (lista, valor, orden) VALUES
  ('ESTADO_PROPIEDAD', 'Propia', 1), ('ESTADO_PROPIEDAD', 'Alquilada', 2), ('ESTADO_PROPIEDAD', 'Prestada', 3),
  ('ESTADO_PROPIEDAD', 'Compartida', 4), ('ESTADO_PROPIEDAD', 'Otros', 5),
  ('PAGO_PROPIEDAD', 'Pagada', 1), ('PAGO_PROPIEDAD', 'Pagándose', 2),
  ('RELACION_LABORAL', 'Relación de dependencia', 1), ('RELACION_LABORAL', 'Autónomo', 2),
  ('RELACION_LABORAL', 'Monotributista', 3), ('RELACION_LABORAL', 'Jubilado', 4),
  ('TIPO_PROPIEDAD', 'Casa', 1), ('TIPO_PROPIEDAD', 'Departamento', 2), ('TIPO_PROPIEDAD', 'Terreno', 3), ('TIPO_PROPIEDAD', 'Local', 4),
  ('TIPO_PROPIETARIO', 'Titular', 1), ('TIPO_PROPIETARIO', 'Cotitular', 2), ('TIPO_PROPIETARIO', 'Cónyuge', 3);

-- Fees and vouchers: the member categories with their fee, and a few vouchers to find by number.
INSERT INTO cliente_categoria (categoria, descripcion, padre_id, adicionales) VALUES
  ('ACTIVO', 'Socios activos', 0, '{"IMPORTE_CUOTA":1500.0}'), ('ADHERENTE', 'Socios adherentes', 0, '{"IMPORTE_CUOTA":800.0}');
INSERT INTO comprobante (proceso_id, tipo, nro_comprobante) VALUES
  (1, 'FACTURA', '0001-00000001'), (2, 'RECIBO', '0001-00000001'), (3, 'FACTURA', '0001-00000002');

-- Communications: campaign and template categories, the campaign editor's options and the parametro rows they read.
INSERT INTO salutacion_categoria (id, descripcion, padre_id, adicionales) VALUES
  (2, 'CLIENTES', 0, '{}'), (3, 'CUMPLEAÑOS', 2, '{}'), (4, 'PROMOCIONES', 2, '{}'),
  (5, 'BIENVENIDA', 0, '{"ES_PLANTILLA":true}');
INSERT INTO formulario_configuracion (nombre_form, adicionales) VALUES
  ('FrmCampaniaComunicacion', '{"opciones_fecha_envio":"CUMPLEANIOS","opciones_destinatarios":"FILTRAR|EXCEL|BUSCAR|DEUDORES"}');
INSERT INTO parametro (nombre, valor, descripcion) VALUES
  ('BUSQUEDA_INICIAL_ADMINISTRAR CAMPANIAS DE COMUNICACIÓN', '14', 'Días hacia atrás de la primera búsqueda de Administrar Campanias de Comunicación'),
  ('PLANTILLA_UNICA_POR_CATEGORIA', '1', 'Sólo una plantilla de comunicación activa por categoría'),
  ('SALUTACION_CONTROLAR_PERMISOS', '0', 'Enviar las salutaciones sólo a los mails con permiso para su categoría');

-- Products: categories (1 is the RUBRO_PLATOS default), products with stock at branch 1, and a combo.
INSERT INTO rubro (id, descripcion, rubro_padre_id, orden) VALUES
  (1, 'PLATOS', 0, 1), (2, 'ALIMENTOS', 0, 2), (3, 'LACTEOS', 2, 3), (4, 'ALMACEN', 2, 4), (5, 'BEBIDAS', 0, 5);
INSERT INTO producto (id, descripcion, marca, cod_bar, cod_bar_proveedor, rubro_id, magnitud, costo, margen, alicuota_iva) VALUES
  (1, 'LECHE ENTERA 1L', 'LA SERENISIMA', '7790001000011', 'LS-100', 3, 'u', 800, 30, 21),
  (2, 'QUESO CREMOSO', 'LA PAULINA', '7790002000028', 'LP-200', 3, 'kg', 5000, 40, 21),
  (3, 'HARINA 000 1KG', 'BLANCAFLOR', '7790003000035', 'BF-300', 4, 'u', 600, 30, 21),
  (4, 'AGUA MINERAL 2L', 'VILLAVICENCIO', '7790004000042', 'VV-400', 5, 'u', 500, 50, 21),
  (5, 'COMBO DESAYUNO', 'CASA', '7790005000059', '', 1, 'u', 0, 0, 21);
INSERT INTO producto_stock (producto_id, sucursal_id, cantidad) VALUES (1, 1, 24), (2, 1, 3.5), (3, 1, 10), (4, 1, 0);
INSERT INTO combo (id, producto_id, nombre, descripcion) VALUES (1, 5, 'COMBO DESAYUNO', 'Leche y harina para el desayuno');
INSERT INTO combo_producto (combo_id, producto_id, cantidad) VALUES (1, 1, 2), (1, 3, 1);

-- Client tabs: the taxes of withholdings and perceptions, and the document types of the client's images.
INSERT INTO enumerado (lista, valor, orden) VALUES
  ('IMPUESTO_RETENCION', 'IVA', 1), ('IMPUESTO_RETENCION', 'INGRESOS BRUTOS', 2), ('IMPUESTO_RETENCION', 'GANANCIAS', 3);
INSERT INTO caracteristica (tipo, descripcion) VALUES
  ('DOCUMENTO CLIENTE', 'DNI FRENTE'), ('DOCUMENTO CLIENTE', 'DNI DORSO'), ('DOCUMENTO CLIENTE', 'RECIBO DE SUELDO');

-- The associate card (FrmAsociado): IVA conditions with AFIP's ids, the lists of its combos, professions,
-- occupations and states, the provinces' capitals, and client 2 ready to save (profession, occupation, IVA, branch).
INSERT INTO condicion_iva (id, nombre, afip_id) VALUES
  (1, 'CONSUMIDOR FINAL', 5), (2, 'RESPONSABLE INSCRIPTO', 1), (3, 'MONOTRIBUTO', 6), (4, 'EXENTO', 4);
INSERT INTO enumerado (lista, valor, orden) VALUES
  ('CLIENTE_IIBB', 'Inscripto', 1), ('CLIENTE_IIBB', 'Convenio Multilateral', 2), ('CLIENTE_IIBB', 'No inscripto', 3), ('CLIENTE_IIBB', 'Exento', 4),
  ('INGESTA_ALIMENTARIA_ACTUAL', 'Adecuada', 1), ('INGESTA_ALIMENTARIA_ACTUAL', 'Insuficiente', 2), ('INGESTA_ALIMENTARIA_ACTUAL', 'Excesiva', 3);
INSERT INTO profesion (id, profesion) VALUES (1, 'SIN ESPECIFICAR'), (2, 'COMERCIANTE'), (3, 'DOCENTE');
INSERT INTO ocupacion (id, ocupacion) VALUES (1, 'SIN ESPECIFICAR'), (2, 'EMPLEADO/A'), (3, 'INDEPENDIENTE');
INSERT INTO estado (id, estado) VALUES (1, 'ACTIVO'), (2, 'INACTIVO');
UPDATE localidad SET capital = 1 WHERE id IN (1, 3, 4);
UPDATE cliente SET profesion_id = 1, ocupacion_id = 1, estado_id = 1, condicion_iva_id = 1, sucursal_id = 1 WHERE entidad_id = 2;
UPDATE entidad SET iva = 'CONSUMIDOR FINAL' WHERE id = 2;

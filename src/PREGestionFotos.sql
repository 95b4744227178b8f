-- Tables and stored procedures that GestionFotos reads and writes.
CREATE TABLE RESIDENTE (
    IDRESIDENTE integer PRIMARY KEY,
    NOMBRE varchar(50),
    APELLIDO1 varchar(50),
    APELLIDO2 varchar(50),
    NOMBREAPELLIDO1APELLIDO2 varchar(152) GENERATED ALWAYS AS (NOMBRE || ' ' || APELLIDO1 || ' ' || APELLIDO2) STORED
);

-- The INSERT of GestionFotos gives the columns in this order.
CREATE TABLE ResFoto (
    idResFoto integer PRIMARY KEY,
    idResidente integer NOT NULL,
    FOTO bytea,
    NIF bytea,
    NASS bytea
);

CREATE PROCEDURE UploadFOTOResidente(pImagen bytea, pidResidente integer) LANGUAGE sql
AS 'UPDATE ResFoto SET FOTO = pImagen WHERE idResidente = pidResidente';

CREATE PROCEDURE UploadNIFResidente(pImagen bytea, pidResidente integer) LANGUAGE sql
AS 'UPDATE ResFoto SET NIF = pImagen WHERE idResidente = pidResidente';

CREATE PROCEDURE UploadNASSResidente(pImagen bytea, pidResidente integer) LANGUAGE sql
AS 'UPDATE ResFoto SET NASS = pImagen WHERE idResidente = pidResidente';

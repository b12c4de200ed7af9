-- Report data set (stand-in for the host's report definition): the property's rooms and areas.
select raum.rkv_id, raum.flaeche, raum.luftraum, raum.nof, raum.beheizt
from qrr_raum raum
where left(raum.rkv_id, 6) = @ids
order by raum.rkv_id

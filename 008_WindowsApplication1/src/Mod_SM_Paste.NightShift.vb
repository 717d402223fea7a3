Partial Module Mod_SM_Paste
    
    Public Sub SM_NIGHT()
80:     Check_KZoT(LearnMonth(intMonth))
        
83:     If SMN = 1 Then 
                GoTo m999
            
        
85:     ElseIf SM4 = 53 Then 
89:         GoTo m999
            
        
90:     End If
        
        'пустая строка
92:     If GR(row1, col1, 6) = 9 Then 
94:         GR(row1, col1, 6) = 0
            
95:         GR(row1, col1, 7) = 0
            
96:     End If
        
        'последний день в месяце'
        '-------------------------------------Сц - 1-------------------------------------------------------
98:     If col1 = LearnMonth(intMonth) Then 
            ''''''''''''''' Добавил защиту от затирания 28_12U.ico'''''''''''''''''''''''''''''''''
100:         GetKeyboardState(kState(0))
101:         If kState(20) <> 0 Then 
102:             If (GR(row1, col1, 1) = 0 Or (GR(row1, col1, 1) > 0)) And (GR(row1, col1, 2) = 0 Or (GR(row1, col1, 2) > 12)) And (GR(row1, col1, 3) > 0 Or (GR(row1, col1, 3) = 0)) Then 
                        'и вставляемая смена с 5:00 до 23:59
104:                     GR(row1, col1, 1) = 0
                        
105:                     GR(row1, col1, 2) = 0
                        
106:                     GR(row1, col1, 3) = SM1
                        
107:                     GR(row1, col1, 4) = SM4
                        
108:                     GR(row1, col1, 5) = SM5
                        
109:                     If even(col1) Then
                            
111:                         NFicon = LTrim(Str(GR(row1, col1, 3))) & "D.ico"
                            
112:                     Else
                            
113:                         NFicon = LTrim(Str(GR(row1, col1, 3))) & "U.ico"
                            
114:                     End If
115:                     colIm = col1
                        
116:                     PICT_View()
                        
117:                     GoTo m999
                        
                    
                'и вставляемая смена с 0:00
                
119:                 ElseIf GR(row1, col1, 1) = 8 And GR(row1, col1, 2) > 10 And GR(row1, col1, 2) < 13 And (GR(row1, col1, 3) > 0 Or GR(row1, col1, 3) = 0) Then 
120:                     If SM1 - GR(row1, col1, 2) > 11 Then
                            '24'
122:                         GR(row1, col1, 3) = SM1
                            
123:                         GR(row1, col1, 4) = SM4
                            
124:                         GR(row1, col1, 5) = SM5
                            
126:                         If even(col1) Then
                                
128:                             NFicon = LTrim(Str(GR(row1, col1, 1))) & "_" & LTrim(Str(GR(row1, col1, 2))) & "U_" & LTrim(Str(GR(row1, col1, 3))) & "D.ico"
                                
129:                         Else
                                
131:                             NFicon = LTrim(Str(GR(row1, col1, 1))) & "_" & LTrim(Str(GR(row1, col1, 2))) & "D_" & LTrim(Str(GR(row1, col1, 3))) & "U.ico"
                                
132:                         End If
133:                         colIm = col1
                            
134:                         PICT_View()
135:                     End If
136:                     GoTo m999
                        
137:                 ElseIf GR(row1, col1, 1) < 0 And GR(row1, col1, 2) = 0 And (GR(row1, col1, 3) > 0 Or GR(row1, col1, 3) = 0) Then 
138:                     If SM1 - Math.Abs(GR(row1, col1, 1)) > 11 Then
                            '24'
140:                         GR(row1, col1, 2) = 0
                            
141:                         GR(row1, col1, 3) = SM1
                            
142:                         GR(row1, col1, 4) = SM4
                            
143:                         GR(row1, col1, 5) = SM5
                            
145:                         If even(col1) Then
                                
147:                             NFicon = LTrim(Str(GR(row1, col1, 1))) & "U_" & LTrim(Str(GR(row1, col1, 3))) & "D.ico"
                                
148:                         Else
                                
150:                             NFicon = LTrim(Str(GR(row1, col1, 1))) & "D_" & LTrim(Str(GR(row1, col1, 3))) & "U.ico"
                                
151:                         End If
152:                         colIm = col1
                            
153:                         PICT_View()
154:                     End If
155:                     GoTo m999
                        
156:                 End If
                    
157:             End If
158:         End If
        '----------------------------------------------------Сц - 2--------------------------------------------------
159:     If col1 > 1 Then 
161:         If SM1 = 24 Then
                'Вторая смена с ночи, первая с 00:00-19:59 (без выходных)
163:             If (GR(row1, col1 - 1, 1) = 50 Or GR(row1, col1 - 1, 1) = 51) And (GR(row1, col1, 2) = 0 Or GR(row1, col1, 2) > 0) And (GR(row1, col1, 3) = 0 Or GR(row1, col1, 3) > 49) Then 
164:                 GR(row1, col1 - 1, 3) = SM1
                    
165:                 GR(row1, col1, 1) = SM2
                    
166:                 GR(row1, col1, 4) = SM4
                    
167:                 GR(row1, col1, 2) = 0
                    
168:                 GR(row1, col1, 3) = 0
                    
170:                 If even(col1) Then
                        
172:                     NFicon = LTrim(Str(GR(row1, col1, 1))) & "U.ico"
                        
173:                 Else
                        
175:                     NFicon = LTrim(Str(GR(row1, col1, 1))) & "D.ico"
                        
176:                 End If
177:                 colIm = col1
                    
178:                 PICT_View()
                    
179:                 GoTo m999
                    
                'Вторая смена с ночи, первая вся ночь
182:             ElseIf (GR(row1, col1 - 1, 1) = 50 Or GR(row1, col1 - 1, 1) = 51) And GR(row1, col1, 3) > 19 And GR(row1, col1, 3) < 25 Then 
183:                 GR(row1, col1 - 1, 3) = SM1
                    
184:                 GR(row1, col1, 1) = SM2
                    
185:                 GR(row1, col1, 4) = SM4
                    
186:                 GR(row1, col1, 2) = 0
                    
188:                 If even(col1) Then
                        
190:                     NFicon = LTrim(Str(GR(row1, col1, 1))) & "U_" & LTrim(Str(GR(row1, col1, 3))) & "D.ico"
                        
191:                 Else
                        
193:                     NFicon = LTrim(Str(GR(row1, col1, 1))) & "D_" & LTrim(Str(GR(row1, col1, 3))) & "U.ico"
                        
194:                 End If
195:                 colIm = col1
                    
196:                 PICT_View()
                    
197:                 GoTo m999
                    
198:             End If
                
200:         End If
            'если результирующая смена или выходной, правее смена с 23:00'
202:         If (GR(row1, col1, 1) = 0 Or (GR(row1, col1, 1) > 0) Or GR(row1, col1, 1) < 0) And (GR(row1, col1, 2) = 0 Or (GR(row1, col1, 2) > 0)) And (GR(row1, col1, 3) > 49 Or (GR(row1, col1, 3) = 0)) And (GR(row1, col1 - 1, 1) = 0 Or GR(row1, col1 - 1, 1) > 0) And (GR(row1, col1 - 1, 2) > 12 Or GR(row1, col1 - 1, 2) = 0) And (GR(row1, col1 - 1, 3) > 0 Or GR(row1, col1 - 1, 3) = 0) Then 
                    ' left
204:                 GR(row1, col1 - 1, 1) = 0
                    
205:                 GR(row1, col1 - 1, 2) = 0
                    
206:                 GR(row1, col1, 2) = 0
                    
207:                 GR(row1, col1, 3) = 0
                    
208:                 GR(row1, col1, 5) = 0
                    
209:                 GR(row1, col1 - 1, 3) = SM1
                    
                    'target
210:                 GR(row1, col1, 1) = SM2
                    
211:                 GR(row1, col1, 4) = SM4
                    
213:                 If even(col1) Then
                        
215:                     NFicon = LTrim(Str(GR(row1, col1, 1))) & "U.ico"
                        
216:                 Else
                        
218:                     NFicon = LTrim(Str(GR(row1, col1, 1))) & "D.ico"
                        
219:                 End If
220:                 colIm = col1
                    
221:                 PICT_View()
                    
                    ' left
223:                 If even(col1) Then
                        
225:                     NFicon = LTrim(Str(GR(row1, col1 - 1, 3))) & "U.ico"
                        
226:                 Else
                        
228:                     NFicon = LTrim(Str(GR(row1, col1 - 1, 3))) & "D.ico"
                        
229:                 End If
                    
231:                 GR(row1, col1 - 1, 5) = SM5
                    
232:                 col1 = col1 - 1
                    
233:                 colIm = col1
                    
234:                 PICT_View()
                    
235:                 GoTo m999
                    
236:             End If
                
            'если результирующая смена или выходной, правее смена с 10:00-12:59'
238:             If (GR(row1, col1, 1) = 0 Or (GR(row1, col1, 1) > 0) Or GR(row1, col1, 1) < 0) And (GR(row1, col1, 2) = 0 Or (GR(row1, col1, 2) > 0)) And (GR(row1, col1, 3) > 49 Or (GR(row1, col1, 3) = 0)) And (GR(row1, col1 - 1, 1) = 0 Or GR(row1, col1 - 1, 1) > 0) And (GR(row1, col1 - 1, 2) > 10 And GR(row1, col1 - 1, 2) < 13) And (GR(row1, col1 - 1, 3) > 0 Or GR(row1, col1 - 1, 3) = 0) Then 
240:                 If SM1 - GR(row1, col1 - 1, 2) > 11 Then
241:                     GR(row1, col1 - 1, 3) = 0
                        
242:                     GR(row1, col1, 2) = 0
                        
243:                     GR(row1, col1, 3) = 0
                        
244:                     GR(row1, col1 - 1, 3) = SM1
                        
                        'target
245:                     GR(row1, col1, 1) = SM2
                        
246:                     GR(row1, col1, 4) = SM4
                        
248:                     If even(col1) Then
                            
250:                         NFicon = LTrim(Str(GR(row1, col1, 1))) & "U.ico"
                            
251:                     Else
                            
253:                         NFicon = LTrim(Str(GR(row1, col1, 1))) & "D.ico"
                            
254:                     End If
255:                     colIm = col1
                        
256:                     PICT_View()
                        
258:                     If even(col1) Then
                            
260:                         NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "_" & LTrim(Str(GR(row1, col1 - 1, 2))) & "D_" & LTrim(Str(GR(row1, col1 - 1, 3))) & "U.ico"
                            
262:                     Else
                            
264:                         NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "_" & LTrim(Str(GR(row1, col1 - 1, 2))) & "U_" & LTrim(Str(GR(row1, col1 - 1, 3))) & "D.ico"
                            
266:                     End If
267:                     colIm = col1 - 1
                        
268:                     PICT_View()
269:                 End If
270:                 GoTo m999
                    
271:             End If
                
            'в ячейке перезаписываемая смена, в левой ячейке смена 24:00'
273:             If (GR(row1, col1, 1) = 0 Or (GR(row1, col1, 1) > 0) Or GR(row1, col1, 1) < 0) And (GR(row1, col1, 2) = 0 Or (GR(row1, col1, 2) > 0)) And (GR(row1, col1, 3) > 49 Or (GR(row1, col1, 3) = 0)) And GR(row1, col1 - 1, 1) < 0 And GR(row1, col1 - 1, 2) = 0 And (GR(row1, col1 - 1, 3) > 0 Or GR(row1, col1 - 1, 3) = 0) Then 
274:                 If SM1 - Math.Abs(GR(row1, col1 - 1, 1)) > 11 Then
275:                     GR(row1, col1, 3) = 0
                        
276:                     GR(row1, col1, 2) = 0
                        
277:                     GR(row1, col1 - 1, 2) = 0
                        
278:                     GR(row1, col1 - 1, 3) = SM1
                        
                        'target
279:                     GR(row1, col1, 1) = SM2
                        
280:                     GR(row1, col1, 4) = SM4
                        
282:                     If even(col1) Then
                            
284:                         NFicon = LTrim(Str(GR(row1, col1, 1))) & "U.ico"
                            
285:                     Else
                            
287:                         NFicon = LTrim(Str(GR(row1, col1, 1))) & "D.ico"
                            
288:                     End If
289:                     colIm = col1
                        
290:                     PICT_View()
                        
292:                     If even(col1) Then
                            
294:                         NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "D_" & LTrim(Str(GR(row1, col1 - 1, 3))) & "U.ico"
                            
295:                     Else
                            
297:                         NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "U_" & LTrim(Str(GR(row1, col1 - 1, 3))) & "D.ico"
                            
298:                     End If
                        
300:                     GR(row1, col1 - 1, 5) = SM5
                        
301:                     col1 = col1 - 1
                        
302:                     colIm = col1
                        
303:                     PICT_View()
304:                 End If
305:                 GoTo m999
306:             End If
                
307:             If (GR(row1, col1, 1) = 0 Or (GR(row1, col1, 1) > 0) Or GR(row1, col1, 1) < 0) And (GR(row1, col1, 2) = 0 Or (GR(row1, col1, 2) > 10) And GR(row1, col1, 2) < 13) And (GR(row1, col1, 3) > 19 And GR(row1, col1, 3) < 25) And (GR(row1, col1 - 1, 1) > 0 Or GR(row1, col1 - 1, 1) = 0) And (GR(row1, col1 - 1, 2) > 12 Or GR(row1, col1 - 1, 2) = 0) And (GR(row1, col1 - 1, 3) > 0 Or GR(row1, col1 - 1, 3) = 0) Then 
308:                 If GR(row1, col1, 3) - Math.Abs(SM2) > 11 Then
310:                     GR(row1, col1 - 1, 1) = 0
                        
311:                     GR(row1, col1 - 1, 2) = 0
                        
312:                     GR(row1, col1, 2) = 0
                        
314:                     GR(row1, col1 - 1, 3) = SM1
                        
                        'target
315:                     GR(row1, col1, 1) = SM2
                        
316:                     GR(row1, col1, 4) = SM4
                        
318:                     If even(col1) Then
                            
320:                         NFicon = LTrim(Str(GR(row1, col1, 1))) & "U_" & LTrim(Str(GR(row1, col1, 3))) & "D.ico"
                            
321:                     Else
                            
323:                         NFicon = LTrim(Str(GR(row1, col1, 1))) & "D_" & LTrim(Str(GR(row1, col1, 3))) & "U.ico"
                            
324:                     End If
325:                     colIm = col1
                        
326:                     PICT_View()
                        
328:                     If even(col1) Then
                            
330:                         NFicon = LTrim(Str(GR(row1, col1 - 1, 3))) & "U.ico"
                            
331:                     Else
                            
333:                         NFicon = LTrim(Str(GR(row1, col1 - 1, 3))) & "D.ico"
                            
334:                     End If
                        
336:                     GR(row1, col1 - 1, 5) = SM5
                        
337:                     col1 = col1 - 1
                        
338:                     colIm = col1
                        
339:                     PICT_View()
340:                 End If
341:                 GoTo m999
342:             End If
                
343:             If (GR(row1, col1, 1) = 0 Or (GR(row1, col1, 1) > 0) Or GR(row1, col1, 1) < 0) And (GR(row1, col1, 2) = 0 Or (GR(row1, col1, 2) > 10) And GR(row1, col1, 2) < 13) And (GR(row1, col1, 3) > 19 And GR(row1, col1, 3) < 25) And GR(row1, col1 - 1, 1) > 0 And (GR(row1, col1 - 1, 2) > 0 And GR(row1, col1 - 1, 2) < 13) And (GR(row1, col1 - 1, 3) > 0 Or GR(row1, col1 - 1, 3) = 0) Then 
                    ' и левая и вставляемая смены вечерние
345:                 If GR(row1, col1, 3) - Math.Abs(SM2) > 11 And SM1 - Math.Abs(GR(row1, col1 - 1, 2)) > 11 Then
347:                     GR(row1, col1, 2) = 0
                        
348:                     GR(row1, col1 - 1, 3) = SM1
                        
349:                     GR(row1, col1, 1) = SM2
                        
350:                     GR(row1, col1, 4) = SM4
                        
                        'если смена чётная
351:                     If even(col1) Then
                            
353:                         NFicon = LTrim(Str(GR(row1, col1, 1))) & "U_" & LTrim(Str(GR(row1, col1, 3))) & "D.ico"
                            
354:                     Else
                            
356:                         NFicon = LTrim(Str(GR(row1, col1, 1))) & "D_" & LTrim(Str(GR(row1, col1, 3))) & "U.ico"
                            
357:                     End If
358:                     colIm = col1
                        
359:                     PICT_View()
                        
361:                     If even(col1) Then
                            
363:                         NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "_" & LTrim(Str(GR(row1, col1 - 1, 2))) & "D_" & LTrim(Str(GR(row1, col1 - 1, 3))) & "U.ico"
                            
364:                     Else
                            
366:                         NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "_" & LTrim(Str(GR(row1, col1 - 1, 2))) & "U_" & LTrim(Str(GR(row1, col1 - 1, 3))) & "D.ico"
                            
367:                     End If
368:                     colIm = col1 - 1
                        
369:                     PICT_View()
370:                 End If
371:                 GoTo m999
372:             End If
                
373:             If (GR(row1, col1, 1) = 0 Or (GR(row1, col1, 1) > 0) Or GR(row1, col1, 1) < 0) And (GR(row1, col1, 2) = 0 Or (GR(row1, col1, 2) > 10) And GR(row1, col1, 2) < 13) And (GR(row1, col1, 3) > 19 And GR(row1, col1, 3) < 25) And GR(row1, col1 - 1, 1) < 0 And GR(row1, col1 - 1, 2) = 0 And (GR(row1, col1 - 1, 3) > 0 Or GR(row1, col1 - 1, 3) = 0) Then 
                    ' и левая и вставляемая смены вечерние
375:                 If GR(row1, col1, 3) - Math.Abs(SM2) > 11 And SM1 - Math.Abs(GR(row1, col1 - 1, 1)) > 11 Then
376:                     GR(row1, col1, 2) = 0
377:                     GR(row1, col1, 2) = 0
                        
378:                     GR(row1, col1 - 1, 3) = SM1
                        
379:                     GR(row1, col1, 1) = SM2
                        
380:                     GR(row1, col1, 4) = SM4
                        
                        'если смена чётная
381:                     If even(col1) Then
                            
383:                         NFicon = LTrim(Str(GR(row1, col1, 1))) & "U_" & LTrim(Str(GR(row1, col1, 3))) & "D.ico"
                            
384:                     Else
                            
386:                         NFicon = LTrim(Str(GR(row1, col1, 1))) & "D_" & LTrim(Str(GR(row1, col1, 3))) & "U.ico"
                            
387:                     End If
389:                     colIm = col1
                        
390:                     PICT_View()
                        
392:                     If even(col1) Then
                            
394:                         NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "D_" & LTrim(Str(GR(row1, col1 - 1, 3))) & "U.ico"
                            
395:                     Else
                            
397:                         NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "U_" & LTrim(Str(GR(row1, col1 - 1, 3))) & "D.ico"
                            
398:                     End If
400:                     GR(row1, col1 - 1, 5) = SM5
                        
401:                     col1 = col1 - 1
                        
402:                     colIm = col1
                        
403:                     PICT_View()
                        
404:                 End If
405:                 GoTo m999
406:             End If
407:         End If
        
        'Сц - 3--------------------------------------------------------------------------
409:     If col1 = 1 Then
411:         If (GR(row1, col1, 1) = 0 Or (GR(row1, col1, 1) > 0) Or GR(row1, col1, 1) < 0) And (GR(row1, col1, 2) = 0 Or (GR(row1, col1, 2) > 0)) And (GR(row1, col1, 3) = 0) Then
                ' левая ячейка перезапись, правая пустая
413:             GR(row1, col1, 2) = 0
                
414:             GR(row1, col1, 3) = 0
                
415:             GR(row1, col1, 1) = SM2
                
416:             GR(row1, col1, 4) = SM4
                
417:             NFicon = LTrim(Str(GR(row1, col1, 1))) & "D.ico"
                
418:             colIm = col1
                
419:             PICT_View()
                
420:             GoTo m999
                
421:         ElseIf (GR(row1, col1, 1) = 0 Or (GR(row1, col1, 1) > 0) Or GR(row1, col1, 1) < 0) And (GR(row1, col1, 2) = 0 Or (GR(row1, col1, 2) > 0)) And (GR(row1, col1, 3) > 0 And (GR(row1, col1, 3) < 25)) Then
                ' левая ячейка перезапись, правая со сменой t>=0:00'
423:             If GR(row1, col1, 3) - Math.Abs(SM2) > 11 Then
424:                 GR(row1, col1, 2) = 0
                    
425:                 GR(row1, col1, 1) = SM2
                    
426:                 GR(row1, col1, 4) = SM4
                    
427:                 NFicon = LTrim(Str(GR(row1, col1, 1))) & "D_" & LTrim(Str(GR(row1, col1, 3))) & "U.ico"
                    
428:                 colIm = col1
                    
429:                 PICT_View()
430:             End If
431:             GoTo m999
                
433:         End If
435:     Else 'col1 = 1 then
436:     End If
m999:
438: End Sub
End Module
